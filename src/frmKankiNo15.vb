' A borderless child form for viewing and editing two decided airflow values, EXKettei and
' SAKettei, of the room record held in gblACVind.GBL_EditVentRoom. FormLoad wires the control
' arrays and pre-renders the unit labels. Activate_Renamed then clones the global record and
' copies the type and both values into a working record. Text box edits change only that working
' copy. OK checks the values against Syubetu, writes them back to the global record and ends the
' child form with True, while Cancel ends it with False and writes nothing back.
Imports System.Windows.Forms
Imports System
Imports System.Runtime.InteropServices
Friend Class frmKankiNo15
	Inherits System.Windows.Forms.Form
	
    ''' <summary>
    ''' Win32 style accessors used by WndProc to strip the caption from the window.
    ''' </summary>
    <DllImport("user32.dll", EntryPoint:="GetWindowLongW", CharSet:=CharSet.Auto)> _
    Public Shared Function GetWindowLongW(ByVal hWnd As IntPtr, ByVal nIndex As Integer) As Integer
    End Function

    <DllImport("user32.dll", EntryPoint:="SetWindowLongW", CharSet:=CharSet.Auto)> _
    Public Shared Function SetWindowLongW(ByVal hWnd As IntPtr, ByVal nIndex As Integer, ByVal dwNewLong As Integer) As Integer
    End Function

	''' <summary>
	''' 0 until the first activation finishes; Activate_Renamed runs its setup only while it is 0.
	''' </summary>
	Private FrmActivateFlag As Short
	Private RoomRec_Renamed As typAcr.RoomConditionRec '部屋データ
	''' <summary>
	''' Working copy edited by the text boxes; only Syubetu, EXKettei and SAKettei are ever copied
	''' into it.
	''' </summary>
	Private wkRoomRec As typAcr.RoomConditionRec    '部屋データ
	
	Private KIKIMAX As Short
	''' <summary>
	''' Off-screen bitmaps, one per picUNIT box, drawn once in FormLoad and redrawn by
	''' picUNIT_Paint.
	''' </summary>
	Private PVT_bmp(1) As Bitmap
	
	''' <summary>
	''' While True, resize handling returns early so layout code does not run against half-built
	''' controls.
	''' </summary>
	Private IsInitializing As Boolean = True


    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)

        Select Case m.Msg
            Case 1  ' WM_CREATE: タイトルバーを取り除く
                ' On message 1 (WM_CREATE), style index -16 (GWL_STYLE) is masked with &HC00000
                ' (WS_CAPTION), so the window is created with no title bar.
                Dim style As UInteger = CUInt(GetWindowLongW(Me.Handle, -16))
                SetWindowLongW(Me.Handle, -16, CInt(style And Not &HC00000))
        End Select

        MyBase.WndProc(m)

    End Sub

    Private Sub frmKankiNo15_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
        On Error GoTo SkipError

        With GBLDebugTrace
            Call .ZZStart("frmKankiNo15:Form_Resize")
        End With

        If IsInitializing Then
            Return
        End If

        Call Me.Resize_Renamed()

        Return

        '--- 初期設定（変更しないで下さい） ---
SkipError: ' エラー発生時のジャンプ先
        '---------------------------------------

        Call GBLDebugTrace.TraceBack()

    End Sub
    Private Sub Disp()
        ' Syubetu 1 shows both values, 3 shows only EXKettei in txtV(0), and 2 shows only SAKettei
        ' in txtV(1).
        If wkRoomRec.VRM.Syubetu = 1 Or wkRoomRec.VRM.Syubetu = 3 Then txtV(0).Text = Strf_.strform(wkRoomRec.VRM.EXKettei, 6, 0)
        '給気
        If wkRoomRec.VRM.Syubetu = 1 Or wkRoomRec.VRM.Syubetu = 2 Then txtV(1).Text = Strf_.strform(wkRoomRec.VRM.SAKettei, 6, 0)

    End Sub
    Private Sub cmdCANCEL_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCANCEL.Click

        With GBLDebugTrace
            Call .ZZStart("frmKankiNo15:cmdCANCEL_Click")
        End With

        Call frmKInpRoom.EndChildForm(False)

        Me.Close()

    End Sub

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        On Error GoTo SkipError

        With GBLDebugTrace
            Call .ZZStart("frmKankiNo15:cmdOK_Click")
        End With

        Application.DoEvents()
        ' And binds tighter than Or, so type 1 needs both values non-zero, type 2 needs SAKettei
        ' and type 3 needs EXKettei. For example, Syubetu 3 with SAKettei 0 and EXKettei 500
        ' passes, while Syubetu 2 with the same values is rejected.
        If (wkRoomRec.VRM.SAKettei = 0 Or wkRoomRec.VRM.EXKettei = 0) And wkRoomRec.VRM.Syubetu = 1 Or wkRoomRec.VRM.SAKettei = 0 And wkRoomRec.VRM.Syubetu = 2 Or wkRoomRec.VRM.EXKettei = 0 And wkRoomRec.VRM.Syubetu = 3 Then
            MsgBox("決定風量が【ゼロ】のため終了出来ません", MsgBoxStyle.Exclamation, "換気量計算")
            Exit Sub
        End If


        RoomRec_Renamed.VRM.EXKettei = wkRoomRec.VRM.EXKettei
        RoomRec_Renamed.VRM.SAKettei = wkRoomRec.VRM.SAKettei

        ' The Keisan fields are cleared before the record is handed back through the same global
        ' that Activate_Renamed read from.
        RoomRec_Renamed.VRM.EXKeisan = 0
        RoomRec_Renamed.VRM.SAKeisan = 0
        gblACVind.GBL_EditVentRoom = RoomRec_Renamed.Clone()

        Call frmKInpRoom.EndChildForm(True)

        Me.Close()

        Return

        '--- 初期設定（変更しないで下さい） ---
SkipError: ' エラー発生時のジャンプ先
        '---------------------------------------

        Call GBLDebugTrace.TraceBack()

    End Sub

	
    Public Sub Resize_Renamed()
        If IsInitializing = True Then Exit Sub
        Call ACE_R3.AceVSub.ACV_Resize(Me)

    End Sub


	Public Sub Activate_Renamed()
	
		' Guards the one-time setup. The clone must come first, because SetRoomInf, EnabledV and
		' KEISAN15 all read RoomRec_Renamed.
		If FrmActivateFlag = 0 Then
            On Error GoTo SkipError

            With GBLDebugTrace
                Call .ZZStart("frmKankiNo15:Activate")
            End With

            RoomRec_Renamed = gblACVind.GBL_EditVentRoom.Clone()

            Call AceVSub.SetRoomInf(Me, RoomRec_Renamed)
            Call AceVSub.EnabledV(Me, RoomRec_Renamed.VRM.Syubetu)
            Call KEISAN15()
            Call Resize_Renamed()
            Application.DoEvents()
            Frame1.Visible = True

            frmACE.MDIEnabled = True

            Activate()
            txtV(0).Focus()
            FrmActivateFlag = 1
        End If

        Return

        '--- 初期設定（変更しないで下さい） ---
SkipError: ' エラー発生時のジャンプ先
        '---------------------------------------

        Call GBLDebugTrace.TraceBack()
        ' FormLoad disabled the MDI parent, so it is re-enabled on the error path too, so the
        ' parent is not left disabled.
        frmACE.MDIEnabled = True
	
	End Sub
	
	
    Public Sub FormLoad()


        With GBLDebugTrace
            Call .ZZStart("frmKankiNo15:Form_Load")
        End With

        Call mInitCtrlArray()
        RoomRec_Renamed.Initialize()
        wkRoomRec.Initialize()
        FrmActivateFlag = 0
        ' The parent stays disabled until Activate_Renamed completes.
        frmACE.MDIEnabled = False

        Dim i As Short
        Dim g(1) As Graphics
        Frame1.Visible = False
		' Each bitmap matches its box size. The Graphics is disposed after drawing, but the bitmap
		' is kept for Paint.
		For i = 0 To 1
			PVT_bmp(i) = New Bitmap(picUNIT(i).Width, picUNIT(i).Height)
			g(i) = Graphics.FromImage(PVT_bmp(i))
			Using fnt As New Font("ＭＳ Ｐ明朝", 11)
				SmartPrint_.SmartPrint("m^3@/h", picUNIT(i), g(i), fnt, 5)
			End Using
			'枠線を描画しない
			picUNIT(i).BorderStyle = BorderStyle.None
			g(i).Dispose()
			picUNIT(i).Invalidate()
		Next 
		
	End Sub
	
	''' <summary>
	''' Seeds the working record from the loaded record and then displays it.
	''' </summary>
	Private Sub KEISAN15()
		wkRoomRec.VRM.Syubetu = RoomRec_Renamed.VRM.Syubetu
		wkRoomRec.VRM.EXKettei = RoomRec_Renamed.VRM.EXKettei
		wkRoomRec.VRM.SAKettei = RoomRec_Renamed.VRM.SAKettei
        Call Disp()

    End Sub

    Private Sub txtV_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs)
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        Dim Index As Short = GetCtrlIndex(eventSender)

        ' Enter commits the value through the same path as leaving the box.
        If KeyCode = System.Windows.Forms.Keys.Return Then
            txtV_Leave(txtV(Index), New System.EventArgs())
        End If

    End Sub

    Private Sub txtV_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim Index As Short = GetCtrlIndex(eventSender)

        Dim ch As Integer

        With GBLDebugTrace
            Call .ZZStart("frmKankiNo15:txtV_LostFocus")
        End With

        With txtV(Index)
            ' The converted value is clamped to 0..999999, so 1500000 is stored as 999999 and -5
            ' as 0. Index 0 updates EXKettei and index 1 updates SAKettei. The text is then
            ' rewritten at width 8, while Disp uses width 6.
            ch = CInt(ChgVal(.Text)) '変換
            '桁数チェック
            If ch < 0 Then ch = 0
            If ch > 999999 Then ch = 999999
        End With

        Select Case Index
            Case 0
                wkRoomRec.VRM.EXKettei = ch
            Case 1
                wkRoomRec.VRM.SAKettei = ch
        End Select

        txtV(Index).Text = Strf_.strform(ch, 8, 0)
    End Sub
    Private Sub picUNIT_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim Index As Short = GetCtrlIndex(sender)
        ' Paint can fire before FormLoad creates the bitmaps, so empty slots are skipped.
        If PVT_bmp(Index) Is Nothing = False Then
            e.Graphics.DrawImage(PVT_bmp(Index), 0, 0, PVT_bmp(Index).Width, PVT_bmp(Index).Height)
        End If
    End Sub

	
	''' <summary>
	''' Maps the designer controls into the arrays. Handlers are removed before being added so a
	''' repeated call does not attach them twice.
	''' </summary>
	Private Sub mInitCtrlArray()

        With GBLDebugTrace
            Call .ZZEnt("mInitCtrlArray")
        End With

        picUNIT(0) = _picUNIT_0
        picUNIT(1) = _picUNIT_1
        txtV(0) = _txtV_0
        txtV(1) = _txtV_1
        fraV(0) = _fraV_0
        fraV(1) = _fraV_1

        RemoveHandler _picUNIT_0.Paint, AddressOf picUNIT_Paint
        RemoveHandler _picUNIT_1.Paint, AddressOf picUNIT_Paint
        RemoveHandler _txtV_0.KeyDown, AddressOf txtV_KeyDown
        RemoveHandler _txtV_0.Leave, AddressOf txtV_Leave
        RemoveHandler _txtV_1.KeyDown, AddressOf txtV_KeyDown
        RemoveHandler _txtV_1.Leave, AddressOf txtV_Leave
        AddHandler _picUNIT_0.Paint, AddressOf picUNIT_Paint
        AddHandler _picUNIT_1.Paint, AddressOf picUNIT_Paint
        AddHandler _txtV_0.KeyDown, AddressOf txtV_KeyDown
        AddHandler _txtV_0.Leave, AddressOf txtV_Leave
        AddHandler _txtV_1.KeyDown, AddressOf txtV_KeyDown
        AddHandler _txtV_1.Leave, AddressOf txtV_Leave

        With GBLDebugTrace
            Call .ZZExit("mInitCtrlArray")
        End With

    End Sub
	
End Class
