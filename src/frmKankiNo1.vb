' Edits a room's ventilation by air changes. The form copies the room being edited from
' gblACVind.GBL_EditVentRoom, multiplies room volume by the air-change count to get a calculated
' flow, and seeds the exhaust and supply decided flows from it. Activate_Renamed must follow
' FormLoad: FormLoad builds the control arrays and clears FrmActivateFlag, and txtKaisuu_Leave
' recalculates only once Activate_Renamed has set that flag to 1. Edits go to wkRoomRec. OK passes
' it with RoomRec_Renamed to TURNR and publishes a clone back to the global, while Cancel drops
' the edits; both report to frmKInpRoom.EndChildForm.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Friend Class frmKankiNo1
	Inherits System.Windows.Forms.Form

	'換気回数フォーム

	'クラス変数宣言
	Private FrmActivateFlag As Short '挿入form用ｱｸﾃｨﾍﾞｰﾄﾌﾗｸﾞ
	''' <summary>
	''' Copy taken from the global edit record on activation; on OK it is handed to TURNR and cloned
	''' back into the global.
	''' </summary>
	Private RoomRec_Renamed As typAcr.RoomConditionRec 'フォーム自身で持つレコード構造体
	''' <summary>
	''' Working record that user input and calc change; every displayed value is read from here.
	''' </summary>
	Private wkRoomRec As typAcr.RoomConditionRec 'ﾜｰｸｴﾘｱ用レコード構造体
	''' <summary>
	''' Three cached unit-label images, one per picUNIT box, drawn in FormLoad and copied to the
	''' screen in picUNIT_Paint.
	''' </summary>
	Private PVT_bmp(2) As Bitmap '単位表示用BMP
	Private IsInitializing As Boolean = True

	<System.Runtime.InteropServices.DllImport("user32.dll", EntryPoint:="GetWindowLongW", CharSet:=System.Runtime.InteropServices.CharSet.Auto)> Public Shared Function GetWindowLongW(ByVal hWnd As System.IntPtr, ByVal nIndex As Integer) As Integer
	End Function
	<System.Runtime.InteropServices.DllImport("user32.dll", EntryPoint:="SetWindowLongW", CharSet:=System.Runtime.InteropServices.CharSet.Auto)> Public Shared Function SetWindowLongW(ByVal hWnd As System.IntPtr, ByVal nIndex As Integer, ByVal dwNewLong As Integer) As Integer
	End Function

	''' <summary>
	''' When message &amp;H1 arrives, the style bits in mask &amp;HC00000 are cleared from the
	''' window's GWL_STYLE value; the base class then processes every message as usual.
	''' </summary>
	Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
		Dim dwNewLong As Integer
		Dim dwCurLong As UInteger
        Select Case m.Msg
            Case &H1
                dwCurLong = GetWindowLongW(Me.Handle, GWL_STYLE)
                dwNewLong = CInt(dwCurLong And Not &HC00000)
                SetWindowLongW(Me.Handle, GWL_STYLE, dwNewLong)
        End Select
        MyBase.WndProc(m)
    End Sub

    Private Sub frmKankiNo1_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
        On Error GoTo ErrorHandler

        GBLDebugTrace.ZZStart("frmKankiNo1:Form_Resize")

        ' Resizing is skipped while IsInitializing is True, so ACV_Resize is not applied to
        ' controls that are not set up.
        If IsInitializing Then Exit Sub
        Resize_Renamed()

        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' The calculated flow is volume times air changes, rounded by DROUND and capped at 999999, so
    ''' a rounded result above 999999 shows as 999999. Exhaust (MC, MC2) and supply (MC, MA) decided
    ''' flows are reseeded via RoundExtention only when the decided value is 0 or the calculated
    ''' value changed. A hand-entered decided flow therefore survives a recalculation that yields
    ''' the same number.
    ''' </summary>
    Private Sub calc()
        Dim r1 As Double
        Dim buf As Integer

        r1 = wkRoomRec.ROOM.Youseki * wkRoomRec.VRM.Kaisu
        buf = DROUND(r1, 1)

        If buf > 999999 Then buf = 999999

        'Select Case wkRoomRec.VRM.Syubetu
        If (wkRoomRec.VRM.Syubetu = typVntConst.VUNYU_MC Or wkRoomRec.VRM.Syubetu = typVntConst.VUNYU_MC2) Then
            If (wkRoomRec.VRM.EXKettei = 0 Or wkRoomRec.VRM.EXKeisan <> buf) Then
                wkRoomRec.VRM.EXKeisan = buf
                wkRoomRec.VRM.EXKettei = RoundExtention(wkRoomRec.VRM.EXKeisan, 3)
            End If

            ' The decided flow is capped on its own because it comes from RoundExtention rather
            ' than from buf.
            If wkRoomRec.VRM.EXKettei > 999999 Then
                wkRoomRec.VRM.EXKettei = 999999
            End If
            txtV(0).Text = Strf_.strform(wkRoomRec.VRM.EXKettei, 6, 0)
        End If
        'Case VUNYU_MA
        If (wkRoomRec.VRM.Syubetu = typVntConst.VUNYU_MC Or wkRoomRec.VRM.Syubetu = typVntConst.VUNYU_MA) Then
            If (wkRoomRec.VRM.SAKettei = 0 Or wkRoomRec.VRM.SAKeisan <> buf) Then
                wkRoomRec.VRM.SAKeisan = buf
                wkRoomRec.VRM.SAKettei = RoundExtention(wkRoomRec.VRM.SAKeisan, 3)
            End If

            If wkRoomRec.VRM.SAKettei > 999999 Then
                wkRoomRec.VRM.SAKettei = 999999
            End If

            txtV(1).Text = Strf_.strform(wkRoomRec.VRM.SAKettei, 6, 0)
        End If

        ' Shows the capped calculated flow for every type, even when neither block above ran.
        lblKaiFuu.Text = Strf_.strform(buf, 6, 0)

    End Sub

    ''' <summary>
    ''' Shows only the inputs: volume with one decimal in 8 places and air changes with one decimal
    ''' in 4. The flow boxes are written by calc.
    ''' </summary>
    Private Sub Disp()
        On Error GoTo ErrorHandler

        GBLDebugTrace.ZZStart("frmKankiNo1:Activate")

        lblYouseki.Text = Strf_.strform(wkRoomRec.ROOM.Youseki, 8, 1)
        txtKaisuu.Text = Strf_.strform(wkRoomRec.VRM.Kaisu, 4, 1)

        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()
    End Sub

    '画面サイズ変更時の処理追加
    Public Sub Resize_Renamed()
        If IsInitializing Then Exit Sub
        ACV_Resize(Me)
    End Sub

    ''' <summary>
    ''' Closes without touching the global record, so the changes in wkRoomRec are discarded;
    ''' EndChildForm(False) reports the cancellation.
    ''' </summary>
    Private Sub cmdCANCEL_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCANCEL.Click
        Me.Close()
        frmKInpRoom.EndChildForm(False)
    End Sub

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        On Error GoTo ErrorHandler

        GBLDebugTrace.ZZStart("frmKankiNo1:cmdOK_Click")
        System.Windows.Forms.Application.DoEvents()
        ' And binds tighter than Or, so this reads: MC needs both decided flows nonzero, MA needs
        ' supply, and MC2 needs exhaust. Any other type passes.
        If (wkRoomRec.VRM.SAKettei = 0 Or wkRoomRec.VRM.EXKettei = 0) And wkRoomRec.VRM.Syubetu = typVntConst.VUNYU_MC Or wkRoomRec.VRM.SAKettei = 0 And wkRoomRec.VRM.Syubetu = typVntConst.VUNYU_MA Or wkRoomRec.VRM.EXKettei = 0 And wkRoomRec.VRM.Syubetu = typVntConst.VUNYU_MC2 Then
            MsgBox("決定風量が【ゼロ】のため終了出来ません", MsgBoxStyle.Exclamation, "換気回数")
        Else
            ' TURNR receives the work record and the form record. The form record is what gets
            ' cloned into the global before the parent is told the edit was accepted.
            TURNR(wkRoomRec, RoomRec_Renamed)
            '全データエリアのセット
            gblACVind.GBL_EditVentRoom = RoomRec_Renamed.Clone()
            Me.Close()
            frmKInpRoom.EndChildForm(True)
        End If

        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()
    End Sub

    '条件画面の呼び出し用関数
    Public Sub Activate_Renamed()
        ' Runs only once per FormLoad; later activations do nothing while the flag stays 1.
        If FrmActivateFlag = 0 Then
            On Error GoTo ErrorHandler

            GBLDebugTrace.ZZStart("frmKankiNo1:Activate")
            ' Cloned so the form edits its own copy; the global is unchanged until OK.
            RoomRec_Renamed = gblACVind.GBL_EditVentRoom.Clone
            SetRoomInf(Me, RoomRec_Renamed)
            EnabledV(Me, RoomRec_Renamed.VRM.Syubetu)
            KEISAN1()
            Resize_Renamed()
            System.Windows.Forms.Application.DoEvents()
            frmACE.MDIEnabled = True
            'ADD
            txtKaisuu.Focus()
            ' Set last; from here on, leaving txtKaisuu recalculates.
            FrmActivateFlag = 1
        End If

        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()
        ' The MDI frame is re-enabled on failure too, so it is not left disabled.
        frmACE.MDIEnabled = True
    End Sub

    Private Sub Command1_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles Command1.Click
        On Error GoTo ErrorHandler

        GBLDebugTrace.ZZStart("frmKankiNo1:Command1_Click")
        Dim kaisuuTmp As Short
        ' The MDI frame stays disabled while frmK is shown modally and is re-enabled on both the
        ' normal path and the error path.
        frmACE.MDIEnabled = False
        frmK.FormLoad()
        frmK.Hide()
        frmK.Activate_Renamed()
        frmK.ShowDialog()
        kaisuuTmp = frmK.SelectGetline

        ' A selection of 0 means nothing was chosen. Otherwise the value goes into txtKaisuu, and
        ' the leave handler runs so that calc and Disp pick it up.
        If kaisuuTmp <> 0 Then
            txtKaisuu.Text = Strf_.strform(kaisuuTmp, 4, 1)
            txtKaisuu_Leave(txtKaisuu, New System.EventArgs())
        End If

        frmACE.MDIEnabled = True
        txtKaisuu.Focus()

        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()
        frmACE.MDIEnabled = True
    End Sub

    Public Sub FormLoad()
        On Error GoTo ErrorHandler

        Dim i As Short
        Dim g(2) As System.Drawing.Graphics
        GBLDebugTrace.ZZStart("frmKankiNo1:Form_Load")
        mInitCtrlArray()
        ' Both records and the flag are reset, so the next Activate_Renamed reloads from the
        ' global.
        RoomRec_Renamed.Initialize()
        wkRoomRec.Initialize()
        FrmActivateFlag = 0

        ' Each unit box gets an off-screen bitmap with the unit text drawn by SmartPrint. The
        ' Graphics is disposed after drawing, and Invalidate makes picUNIT_Paint show the bitmap.
        For i = 0 To 2
            PVT_bmp(i) = New System.Drawing.Bitmap(picUNIT(i).Width, picUNIT(i).Height)
            g(i) = System.Drawing.Graphics.FromImage(PVT_bmp(i))
            SmartPrint_.SmartPrint("m^3@/h", picUNIT(i), g(i), New System.Drawing.Font("ＭＳ Ｐ明朝", 11), 5)
            picUNIT(i).BorderStyle = System.Windows.Forms.BorderStyle.None
            g(i).Dispose()
            picUNIT(i).Invalidate()
        Next i

        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()
    End Sub

    Private Sub KEISAN1()
        ' Order matters: SETDATR runs before calc reads wkRoomRec, and Disp runs after calc has
        ' updated it.
        SETDATR(RoomRec_Renamed, wkRoomRec)
        calc()
        Disp()
    End Sub

    Private Sub frmKankiNo1_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        GBLDebugTrace.ZZStart("frmKankiNo1:Form_Unload")

        ' The selection form frmK is closed together with this form.
        frmK.Close()
    End Sub

    Private Sub txtKaisuu_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtKaisuu.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        ' Enter applies the value at once, exactly as leaving the box does.
        If KeyCode = System.Windows.Forms.Keys.Return Then
            txtKaisuu_Leave(txtKaisuu, New System.EventArgs())
        End If
    End Sub

    Private Sub txtKaisuu_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtKaisuu.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        eventArgs.KeyChar = Chr(KeyAscii)
        ' A key character with code 0 is swallowed; all other characters pass through unchanged.
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub txtV_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs)
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        Dim Index As Short = GetCtrlIndex(eventSender)
        If KeyCode = System.Windows.Forms.Keys.Return Then
            txtV_Leave(txtV(Index), New System.EventArgs())
        End If
    End Sub

    Private Sub txtV_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim Index As Short = GetCtrlIndex(eventSender)
        GBLDebugTrace.ZZStart("frmKankiNo1:txtV_LostFocus")

        Dim buf As Integer = CInt(Strf_.ChgVal(txtV(Index).Text))

        ' A value of 0 or less reverts to the rounded calculated flow for that box, where index 0
        ' is exhaust and 1 is supply. For example, typing 0 in box 1 restores
        ' RoundExtention(SAKeisan, 3).
        If buf <= 0 Then
            If Index = 0 Then
                buf = RoundExtention(wkRoomRec.VRM.EXKeisan, 3)
            Else
                buf = RoundExtention(wkRoomRec.VRM.SAKeisan, 3)
            End If
        End If
        If buf > 999999 Then
            buf = 999999
        End If

        Select Case Index
            Case 0
                wkRoomRec.VRM.EXKettei = buf
            Case 1
                wkRoomRec.VRM.SAKettei = buf
        End Select

        ' Redisplayed 8 wide, whereas calc writes the same boxes 6 wide.
        txtV(Index).Text = Strf_.strform(buf, 8, 0)

    End Sub

    Private Sub txtKaisuu_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtKaisuu.Leave
        On Error GoTo ErrorHandler

        Dim intRtn As Object
        GBLDebugTrace.ZZStart("frmKankiNo1:txtKaisuu_LostFocus")
        ' Ignored until activation has finished. A new count changes the calculated flow, so calc
        ' overwrites any hand-entered decided flows with the new rounded value.
        If FrmActivateFlag = 1 Then
            intRtn = TextBoxNumInvalidRange(txtKaisuu)
            ' A non-numeric entry makes CSng raise an error, which jumps to the trace handler
            ' before the record is changed.
            wkRoomRec.VRM.Kaisu = CSng(txtKaisuu.Text)
            calc()
            Disp()
        End If

        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()
    End Sub

    Private Sub picUNIT_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim Index As Short = GetCtrlIndex(sender)
        ' Nothing is drawn until FormLoad has created the bitmap for this index.
        If PVT_bmp(Index) IsNot Nothing Then
            e.Graphics.DrawImage(PVT_bmp(Index), 0, 0, PVT_bmp(Index).Width, PVT_bmp(Index).Height)
        End If

    End Sub

    ''' <summary>
    ''' Binds the designer controls into indexable arrays and wires the shared handlers.
    ''' GetCtrlIndex maps the sender back to its array index.
    ''' </summary>
    Private Sub mInitCtrlArray()
        GBLDebugTrace.ZZEnt("mInitCtrlArray")

        picUNIT(0) = _picUNIT_0
        picUNIT(1) = _picUNIT_1
        picUNIT(2) = _picUNIT_2
        txtV(0) = _txtV_0
        txtV(1) = _txtV_1
        fraV(0) = _fraV_0
        fraV(1) = _fraV_1

        'System.Windows.Forms.Control で包括されていないメソッドを実行させるために追加
        '追加理由：上記の変換で be added で変換した場合その記述が参照できないようなのでいったんはずす
        RemoveHandler Me._picUNIT_0.Paint, AddressOf Me.picUNIT_Paint
        RemoveHandler Me._picUNIT_1.Paint, AddressOf Me.picUNIT_Paint
        RemoveHandler Me._picUNIT_2.Paint, AddressOf Me.picUNIT_Paint
        RemoveHandler Me._txtV_0.KeyDown, AddressOf Me.txtV_KeyDown
        RemoveHandler Me._txtV_0.Leave, AddressOf Me.txtV_Leave
        RemoveHandler Me._txtV_1.KeyDown, AddressOf Me.txtV_KeyDown
        RemoveHandler Me._txtV_1.Leave, AddressOf Me.txtV_Leave

        ' Each handler is removed before it is added, so a repeated FormLoad leaves exactly one
        ' subscription. Without the removal, every Paint, KeyDown or Leave would fire twice.
        AddHandler Me._picUNIT_0.Paint, AddressOf Me.picUNIT_Paint
        AddHandler Me._picUNIT_1.Paint, AddressOf Me.picUNIT_Paint
        AddHandler Me._picUNIT_2.Paint, AddressOf Me.picUNIT_Paint
        AddHandler Me._txtV_0.KeyDown, AddressOf Me.txtV_KeyDown
        AddHandler Me._txtV_0.Leave, AddressOf Me.txtV_Leave
        AddHandler Me._txtV_1.KeyDown, AddressOf Me.txtV_KeyDown
        AddHandler Me._txtV_1.Leave, AddressOf Me.txtV_Leave

        GBLDebugTrace.ZZExit("mInitCtrlArray")
    End Sub
End Class
