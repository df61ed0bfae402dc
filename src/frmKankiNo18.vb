' Runs a ventilation-volume calculation screen as an MDI child with no title bar: three inputs
' DAT5, DAT6 and DAT7 give a computed volume DAT5 / DAT6 * DAT7, which becomes the Keisan and
' Kettei values on the EX side, the SA side or both, chosen by VRM.Syubetu. FormLoad must run
' first to build the control arrays and unit bitmaps and to preload frmKREm. The first
' Activate_Renamed then copies the global records in, and KEISAN18 makes working copies that the
' edit handlers, calc and Disp change. OK copies the working records back to the globals through
' TURNR/TURNK and ends with EndChildForm(True); Cancel ends with EndChildForm(False) and leaves
' the globals untouched.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Friend Class frmKankiNo18
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Control arrays filled by mInitCtrlArray; the shared event handlers use the index from
	''' GetCtrlIndex to pick the element that raised the event.
	''' </summary>
	Public cmdREF(0) As System.Windows.Forms.Button
	Public picUNIT(5) As System.Windows.Forms.PictureBox
	Public txtAldehyde(2) As System.Windows.Forms.TextBox
	Public txtV(1) As System.Windows.Forms.TextBox
	Public fraV(1) As System.Windows.Forms.GroupBox
	' 画面が既に活性化されたかの識別用
	Dim FrmActivateFlag As Short
	''' <summary>
	''' RoomRec_Renamed and KEISANREC hold the values read from the globals, and the wk copies are
	''' the ones edited on screen; OK copies the wk values back before publishing.
	''' </summary>
	Dim RoomRec_Renamed As typAcr.RoomConditionRec
	Dim wkRoomRec As typAcr.RoomConditionRec
	Dim KEISANREC As typAcv.VclRec
	Dim wkKEISANREC As typAcv.VclRec
	Dim MECH As Short
	' ビットマップ変数
	Dim PVT_bmp(5) As Bitmap
	' 初期化中ならTrue（リサイズイベントのコードを動作させないため）
	Dim IsInitializing As Boolean = True

	''' <summary>
	''' Win32 window-style access, used only by WndProc to change the style at window creation.
	''' </summary>
	<System.Runtime.InteropServices.DllImport("user32.dll", EntryPoint:="GetWindowLongW", CharSet:=System.Runtime.InteropServices.CharSet.Auto)> _
	Public Shared Function GetWindowLongW(ByVal hWnd As IntPtr, ByVal nIndex As Integer) As Integer
	End Function
	<System.Runtime.InteropServices.DllImport("user32.dll", EntryPoint:="SetWindowLongW", CharSet:=System.Runtime.InteropServices.CharSet.Auto)> _
	Public Shared Function SetWindowLongW(ByVal hWnd As IntPtr, ByVal nIndex As Integer, ByVal dwNewLong As Integer) As Integer
	End Function

	''' <summary>
	''' IsInitializing is cleared only after InitializeComponent, so Resize events raised while the
	''' designer code sizes controls are ignored.
	''' </summary>
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは、Windows フォーム デザイナで必要です。
		InitializeComponent()
		IsInitializing = False
		'InitializeComponent() 呼び出しの後で初期化を追加します。
		Me.MdiParent = My.Forms.frmACE
		My.Forms.frmACE.Show()
	End Sub

	''' <summary>
	''' Message 1 is handled before the base call, so the caption bits in the style read with index
	''' -16 are masked out and all other style bits are kept.
	''' </summary>
	Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
		If m.Msg = 1 Then
			' WM_CREATE：タイトルバー（WS_CAPTION）を外す
			Dim style As UInteger = CUInt(GetWindowLongW(Me.Handle, -16))
			SetWindowLongW(Me.Handle, -16, CInt(style And Not &HC00000UL))
		End If
		MyBase.WndProc(m)
	End Sub

	''' <summary>
	''' Resize can fire before FormLoad has filled the arrays, so the IsInitializing check and the
	''' error trap keep layout from running too early.
	''' </summary>
	Private Sub frmKankiNo18_Resize(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles Me.Resize
		On Error GoTo ErrorHandler
		GBLDebugTrace.ZZStart("frmKankiNo18:Form_Resize")
		If IsInitializing = True Then
			Exit Sub
		End If

		Call Resize_Renamed()
		Exit Sub
ErrorHandler: 
		GBLDebugTrace.TraceBack()
	End Sub
	'-***************************************************************
	'-　機能：再計算＆表示
	'-　引数：なし
	'-　戻値：なし
	'****************************************************************
	Private Sub calc()
		Dim wkIntValue As Integer
		GBLDebugTrace.ZZEnt("frmKankiNo18:calc")
		
		If wkKEISANREC.DAT6 <= 0 Then
			wkIntValue = 0
		Else
			wkIntValue = CInt(Round.AROUND(wkKEISANREC.DAT5 / wkKEISANREC.DAT6 * wkKEISANREC.DAT7, 1))
		End If
		
		If wkIntValue > 999999 Then
			wkIntValue = 999999
		End If
		
		'---- 決定風量 ----
		If (wkRoomRec.VRM.Syubetu = 1) Or (wkRoomRec.VRM.Syubetu = 3) Then
			' Kettei is recomputed from Keisan only when it is zero or the computed value has
			' changed, so a value the user typed through txtV_Leave survives recalculations that
			' give the same Keisan.
			If wkRoomRec.VRM.EXKettei = 0 Or wkRoomRec.VRM.EXKeisan <> wkIntValue Then
				wkRoomRec.VRM.EXKeisan = wkIntValue
				wkRoomRec.VRM.EXKettei = RoundAce.RoundExtention(wkRoomRec.VRM.EXKeisan, 3)
			End If
			
			If wkRoomRec.VRM.EXKettei > 999999 Then
				wkRoomRec.VRM.EXKettei = 999999
			End If
		End If
		
		If wkRoomRec.VRM.Syubetu = 1 Or wkRoomRec.VRM.Syubetu = 2 Then
			If wkRoomRec.VRM.SAKettei = 0 Or wkRoomRec.VRM.SAKeisan <> wkIntValue Then
				wkRoomRec.VRM.SAKeisan = wkIntValue
				wkRoomRec.VRM.SAKettei = RoundAce.RoundExtention(wkRoomRec.VRM.SAKeisan, 3)
			End If
			
			If wkRoomRec.VRM.SAKettei > 999999 Then
				wkRoomRec.VRM.SAKettei = 999999
			End If
		End If
		
        ' The label shows the raw computed value, not the Kettei value that may have been
        ' adjusted.
        lblV.Text = Strf_.strform(wkIntValue, 6, 0)
		
		GBLDebugTrace.ZZExit("frmKankiNo18:calc")
	End Sub
	'-***************************************************************
	'-　機能：表示
	'-　引数：なし
	'-　戻値：なし
	'-  備考：
	'-     ：
	'****************************************************************
	Private Sub Disp()
		GBLDebugTrace.ZZEnt("frmKankiNo18:Disp")
		
        txtAldehyde(0).Text = Strf_.strform(wkKEISANREC.DAT5, 3, 0)
        txtAldehyde(1).Text = Strf_.strform(wkKEISANREC.DAT6, 3, 0)
        txtAldehyde(2).Text = Strf_.strform(wkKEISANREC.DAT7, 5, 1)
		
		If (wkRoomRec.VRM.Syubetu = 1) Or (wkRoomRec.VRM.Syubetu = 3) Then
            txtV(0).Text = Strf_.strform(wkRoomRec.VRM.EXKettei, 6, 0)
		End If
		
		If (wkRoomRec.VRM.Syubetu = 1) Or (wkRoomRec.VRM.Syubetu = 2) Then
            txtV(1).Text = Strf_.strform(wkRoomRec.VRM.SAKettei, 6, 0)
		End If
		
		GBLDebugTrace.ZZExit("frmKankiNo18:Disp")
	End Sub
	'-***************************************************************
	'-　機能：画面の再表示
	'-　引数：なし
	'-　戻値：なし
	'****************************************************************
	Public Sub Resize_Renamed()
		GBLDebugTrace.ZZEnt("frmKankiNo18:Resize")
		If IsInitializing = True Then
			Exit Sub
		End If

		AceVSub.ACV_Resize(Me)
		GBLDebugTrace.ZZExit("frmKankiNo18:Resize")
	End Sub
	'-***************************************************************
	'-　機能：閉じるボタンの処理
	'-　引数：なし
	'-　戻値：なし
	'-  備考：
	'-     ：
	'****************************************************************
	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCANCEL.Click
		On Error GoTo ErrorHandler
		GBLDebugTrace.ZZStart("frmKankiNo18:cmdCANCEL_Click")
		
        frmKInpRoom.EndChildForm(False)
		Me.Close()
		
		Exit Sub
ErrorHandler: 
		GBLDebugTrace.TraceBack()
	End Sub
	'-***************************************************************
	'-　機能：ＯＫボタンの処理
	'-　引数：なし
	'-　戻値：なし
	'-  備考：
	'-     ：
	'****************************************************************
	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
		On Error GoTo ErrorHandler
		GBLDebugTrace.ZZStart("frmKankiNo18:cmdOK_Click")
		
		' Processes pending window messages before the check reads the working record.
		System.Windows.Forms.Application.DoEvents()
		
		' Syubetu 1 needs both SA and EX nonzero, 2 needs SA only and 3 needs EX only; on failure
		' a warning is shown and the form stays open.
		If ((wkRoomRec.VRM.SAKettei = 0) Or (wkRoomRec.VRM.EXKettei = 0)) And (wkRoomRec.VRM.Syubetu = 1) _
			Or ((wkRoomRec.VRM.SAKettei = 0) And (wkRoomRec.VRM.Syubetu = 2)) _
			Or ((wkRoomRec.VRM.EXKettei = 0) And (wkRoomRec.VRM.Syubetu = 3)) Then
			MsgBox("決定風量が【ゼロ】のため終了出来ません", MsgBoxStyle.Exclamation, "換気量計算")
			Exit Sub
		End If
		
		' The working values are copied into the held records first, so the globals below receive
		' the edited data.
		TURNR(wkRoomRec, RoomRec_Renamed)
		TURNK(wkKEISANREC, KEISANREC)
		
		' The room record is published as a clone, and the calculation record goes into slot 1 of
		' GBL_CLREC, the same slot Activate_Renamed reads.
		gblACVind.GBL_EditVentRoom = RoomRec_Renamed.Clone
		gblACVind.GBL_CLREC(1) = KEISANREC
		
		frmKInpRoom.EndChildForm(True)
		Me.Close()
		
		Exit Sub
ErrorHandler: 
		GBLDebugTrace.TraceBack()
	End Sub
	'-***************************************************************
	'-　機能：参考ボタンの処理
	'-　引数：なし
	'-　戻値：なし
	'-  備考：
	'-     ：
	'****************************************************************
	Private Sub cmdREF_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim index As Short = AppUtilForDotNet.GetCtrlIndex(eventSender)
        On Error GoTo ErrorHandler
        GBLDebugTrace.ZZStart("frmKankiNo18:cmdREF_Click")
        If index = 0 Then
            frmKREm.gblsExecActivated = False
            frmKREm.ShowDialog()

            txtAldehyde(0).Focus()
        End If

        Exit Sub
ErrorHandler:
		GBLDebugTrace.TraceBack()
	End Sub
	'-***************************************************************
	'-　機能：
	'-　引数：なし
	'-　戻値：なし
	'-  備考：
	'-     ：
	'****************************************************************
	Public Sub Activate_Renamed()
		If FrmActivateFlag = 0 Then
			On Error GoTo ErrorHandler
			GBLDebugTrace.ZZStart("frmKankiNo18:Activate")
			
			' The form works on a clone, so the global room record does not change until OK
			' publishes it.
			RoomRec_Renamed = gblACVind.GBL_EditVentRoom.Clone()
			
			' indicate data
			KEISANREC = gblACVind.GBL_CLREC(1)
			SetRoomInf(Me, RoomRec_Renamed)
			EnabledV(Me, RoomRec_Renamed.VRM.Syubetu)
			
			' Must come after both records are loaded, because KEISAN18 copies them into the
			' working records that calc and Disp use.
			Call KEISAN18()
			
			Resize_Renamed()
			
			System.Windows.Forms.Application.DoEvents()
			' The frame was hidden in FormLoad and is shown only after the values have been
			' displayed and laid out.
			Frame1.Visible = True
			
			frmACE.MDIEnabled = True
			
			txtAldehyde(0).Focus()
			
			FrmActivateFlag = 1
		End If
		Exit Sub
		
ErrorHandler: 
		GBLDebugTrace.TraceBack()
		frmACE.MDIEnabled = True
		
	End Sub
	'-***************************************************************
	'-　機能：計算処理
	'-　引数：なし
	'-　戻値：なし
	'****************************************************************
	Private Sub KEISAN18()
		GBLDebugTrace.ZZEnt("frmKankiNo18:KEISAN18")
		
		SETDATR(RoomRec_Renamed, wkRoomRec)
		SETDATK(KEISANREC, wkKEISANREC)
		
		calc()
		Disp()
		
		GBLDebugTrace.ZZExit("frmKankiNo18:KEISAN18")
	End Sub
	
	'-***************************************************************
	'-　機能：常にカレントのレコードの値をコントロールの値に設定する。（初期設定用）
	'-　引数：なし
	'-　戻値：なし
	'-  備考：
	'-     ：
	'****************************************************************
	Public Sub FormLoad()
		On Error GoTo ErrorHandler
		GBLDebugTrace.ZZStart("frmKankiNo18:Form_Load")
		
		'コントロール配列の初期化
		mInitCtrlArray()
		
		RoomRec_Renamed.Initialize()
		wkRoomRec.Initialize()
		FrmActivateFlag = 0
		
		Dim i As Short
		Dim gra(5) As System.Drawing.Graphics
		' One font is shared by all six unit labels and disposed once drawing is finished.
		Dim fnt As New System.Drawing.Font("ＭＳ Ｐ明朝", 11)
		' Boxes 0 to 2 share one unit text; boxes 3, 4 and 5 each get their own.
		For i = 0 To 2
			PVT_bmp(i) = New Bitmap(picUNIT(i).Width, picUNIT(i).Height)
			gra(i) = Graphics.FromImage(PVT_bmp(i))
			Call SmartPrint_.SmartPrint("m^3@/h", picUNIT(i), gra(i), fnt, 5)
		Next 
		
		PVT_bmp(3) = New Bitmap(picUNIT(3).Width, picUNIT(3).Height)
		gra(3) = Graphics.FromImage(PVT_bmp(3))
		Call SmartPrint_.SmartPrint("μg/(m^2@･h)", picUNIT(3), gra(3), fnt, 5)
		
		PVT_bmp(4) = New Bitmap(picUNIT(4).Width, picUNIT(4).Height)
		gra(4) = Graphics.FromImage(PVT_bmp(4))
        Call SmartPrint_.SmartPrint("μg/m^3", picUNIT(4), gra(4), fnt, 5)

        PVT_bmp(5) = New Bitmap(picUNIT(5).Width, picUNIT(5).Height)
        gra(5) = Graphics.FromImage(PVT_bmp(5))
        Call SmartPrint_.SmartPrint("m^2", picUNIT(5), gra(5), fnt, 5)

        ' Each Graphics object is disposed once its bitmap is drawn, while the bitmap itself is
        ' kept for Paint; Invalidate forces the first repaint.
        For i = 0 To UBound(picUNIT)
            picUNIT(i).BorderStyle = System.Windows.Forms.BorderStyle.None
            gra(i).Dispose()
            picUNIT(i).Invalidate()
        Next i
        fnt.Dispose()

        ' frmKREm is loaded and hidden ahead of time so cmdREF_Click can show it at once;
        ' FormClosed closes it with this form.
        frmKREm.gblsExecActivated = False

        frmKREm.FormLoad()
        frmKREm.Hide()

        Frame1.Visible = False

        Exit Sub
ErrorHandler: 
        GBLDebugTrace.TraceBack()
    End Sub

	''' <summary>
	''' Closes the reference form loaded in FormLoad so it does not outlive this screen.
	''' </summary>
	Private Sub frmKankiNo18_FormClosed(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		
		On Error GoTo ErrorHandler
		GBLDebugTrace.ZZStart("frmKankiNo18:Form_Unload")

        'Emの入力フォームをクローズ
        frmKREm.Close()

        Exit Sub
ErrorHandler: 
		GBLDebugTrace.TraceBack()
	End Sub
	''' <summary>
	''' Enter runs the Leave handler directly, so a value is validated and recalculated without
	''' moving focus.
	''' </summary>
	Private Sub txtAldehyde_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs)
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(eventSender)
		On Error GoTo ErrorHandler
		GBLDebugTrace.ZZStart("frmKankiNo18:txtAldehyde_KeyDown")
		If KeyCode = System.Windows.Forms.Keys.Return Then
			Call txtAldehyde_Leave(txtAldehyde(Index), New System.EventArgs())
		End If
		Exit Sub
ErrorHandler: 
		GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' Enter commits a txtV value through txtV_Leave in the same way as for the input boxes.
    ''' </summary>
    Private Sub txtV_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs)
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(eventSender)
        On Error GoTo ErrorHandler
        GBLDebugTrace.ZZStart("frmKankiNo18:txtV_KeyDown")
        If KeyCode = System.Windows.Forms.Keys.Return Then
            Call txtV_Leave(txtV(Index), New System.EventArgs())
        End If
        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' Sets the Kettei value typed by the user. A value of zero or below falls back to the rounded
    ''' Keisan; for example, entering 0 on index 0 with EXKeisan 150 gives RoundExtention(150, 3).
    ''' Values are capped at 999999.
    ''' </summary>
    Private Sub txtV_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(eventSender)
        On Error GoTo ErrorHandler
        GBLDebugTrace.ZZStart("frmKankiNo18:txtV_LostFocus")

        Dim wkIntValue As Integer
        With txtV(Index)
            wkIntValue = Strf_.ChgVal(.Text)
        End With
        If wkIntValue <= 0 Then
            If Index = 0 Then
                wkIntValue = RoundAce.RoundExtention(wkRoomRec.VRM.EXKeisan, 3)
            Else
                wkIntValue = RoundAce.RoundExtention(wkRoomRec.VRM.SAKeisan, 3)
            End If
        End If
        If wkIntValue > 999999 Then
            wkIntValue = 999999
        End If
        Select Case Index
            Case 0
                wkRoomRec.VRM.EXKettei = wkIntValue
            Case 1
                wkRoomRec.VRM.SAKettei = wkIntValue
        End Select

        txtV(Index).Text = Strf_.strform(wkIntValue, 8, 0)

        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' Public so that other code can commit an input box. The range check runs before CSng converts
    ''' the text, and the field is then rounded and stored in its DAT slot.
    ''' </summary>
    Public Sub txtAldehyde_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(eventSender)
        On Error GoTo ErrorHandler
        GBLDebugTrace.ZZStart("frmKankiNo18:txtAldehyde_LostFocus")

        '--- 数値範囲チェック ---Start---
        Call InputManSub.TextBoxNumInvalidRange(txtAldehyde(Index))
        '------ End -----

        Select Case Index
            Case 0
                wkKEISANREC.DAT5 = Round.AROUND(CSng(txtAldehyde(Index).Text), 1)
            Case 1
                wkKEISANREC.DAT6 = Round.AROUND(CSng(txtAldehyde(Index).Text), 1)
            Case 2
                wkKEISANREC.DAT7 = Round.AROUND(CSng(txtAldehyde(Index).Text), 10)
        End Select

        ' Recalculating on every commit can replace a user-typed Kettei when the computed value
        ' changes; see calc.
        calc()
        Disp()

        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' Paint can arrive before FormLoad has created the bitmap, so a missing bitmap leaves the box
    ''' blank.
    ''' </summary>
    Private Sub picUNIT_Paint(ByVal sender As Object, ByVal e As PaintEventArgs)

        Dim index As Short = AppUtilForDotNet.GetCtrlIndex(sender)

        If PVT_bmp(index) IsNot Nothing Then
            e.Graphics.DrawImage(PVT_bmp(index), 0, 0, PVT_bmp(index).Width, PVT_bmp(index).Height)
        End If
    End Sub
	'-***************************************************************
	'-　機能：コントロール配列の初期化
	'-　引数：なし
	'-　戻値：なし
	'-  備考：
	'-     ：
	'****************************************************************
	Private Sub mInitCtrlArray()
		GBLDebugTrace.ZZEnt("mInitCtrlArray")

        cmdREF(0) = Me._cmdREF_0
        picUNIT(0) = Me._picUNIT_0
        picUNIT(1) = Me._picUNIT_1
        picUNIT(2) = Me._picUNIT_2
        picUNIT(3) = Me._picUNIT_3
        picUNIT(4) = Me._picUNIT_4
        picUNIT(5) = Me._picUNIT_5
        txtAldehyde(0) = Me._txtAldehyde_0
        txtAldehyde(1) = Me._txtAldehyde_1
        txtAldehyde(2) = Me._txtAldehyde_2
        txtV(0) = Me._txtV_0
        txtV(1) = Me._txtV_1
        fraV(0) = Me._fraV_0
        fraV(1) = Me._fraV_1

        RemoveHandler Me._cmdREF_0.Click, AddressOf Me.cmdREF_Click
        RemoveHandler Me._picUNIT_0.Paint, AddressOf Me.picUNIT_Paint
        RemoveHandler Me._picUNIT_1.Paint, AddressOf Me.picUNIT_Paint
        RemoveHandler Me._picUNIT_2.Paint, AddressOf Me.picUNIT_Paint
        RemoveHandler Me._picUNIT_3.Paint, AddressOf Me.picUNIT_Paint
        RemoveHandler Me._picUNIT_4.Paint, AddressOf Me.picUNIT_Paint
        RemoveHandler Me._picUNIT_5.Paint, AddressOf Me.picUNIT_Paint
        RemoveHandler Me._txtAldehyde_0.KeyDown, AddressOf Me.txtAldehyde_KeyDown

        RemoveHandler Me._txtAldehyde_0.Leave, AddressOf Me.txtAldehyde_Leave

        RemoveHandler Me._txtAldehyde_1.KeyDown, AddressOf Me.txtAldehyde_KeyDown

        RemoveHandler Me._txtAldehyde_1.Leave, AddressOf Me.txtAldehyde_Leave

        RemoveHandler Me._txtAldehyde_2.KeyDown, AddressOf Me.txtAldehyde_KeyDown

        RemoveHandler Me._txtAldehyde_2.Leave, AddressOf Me.txtAldehyde_Leave


        RemoveHandler Me._txtV_0.KeyDown, AddressOf Me.txtV_KeyDown

        RemoveHandler Me._txtV_0.Leave, AddressOf Me.txtV_Leave

        RemoveHandler Me._txtV_1.KeyDown, AddressOf Me.txtV_KeyDown

        RemoveHandler Me._txtV_1.Leave, AddressOf Me.txtV_Leave


        AddHandler Me._cmdREF_0.Click, AddressOf Me.cmdREF_Click
        AddHandler Me._picUNIT_0.Paint, AddressOf Me.picUNIT_Paint
        AddHandler Me._picUNIT_1.Paint, AddressOf Me.picUNIT_Paint
        AddHandler Me._picUNIT_2.Paint, AddressOf Me.picUNIT_Paint
        AddHandler Me._picUNIT_3.Paint, AddressOf Me.picUNIT_Paint
        AddHandler Me._picUNIT_4.Paint, AddressOf Me.picUNIT_Paint
        AddHandler Me._picUNIT_5.Paint, AddressOf Me.picUNIT_Paint
        AddHandler Me._txtAldehyde_0.KeyDown, AddressOf Me.txtAldehyde_KeyDown

        AddHandler Me._txtAldehyde_0.Leave, AddressOf Me.txtAldehyde_Leave

        AddHandler Me._txtAldehyde_1.KeyDown, AddressOf Me.txtAldehyde_KeyDown

        AddHandler Me._txtAldehyde_1.Leave, AddressOf Me.txtAldehyde_Leave

        AddHandler Me._txtAldehyde_2.KeyDown, AddressOf Me.txtAldehyde_KeyDown

        AddHandler Me._txtAldehyde_2.Leave, AddressOf Me.txtAldehyde_Leave


        AddHandler Me._txtV_0.KeyDown, AddressOf Me.txtV_KeyDown

        AddHandler Me._txtV_0.Leave, AddressOf Me.txtV_Leave

        AddHandler Me._txtV_1.KeyDown, AddressOf Me.txtV_KeyDown

        AddHandler Me._txtV_1.Leave, AddressOf Me.txtV_Leave

        GBLDebugTrace.ZZExit("mInitCtrlArray")
    End Sub
End Class
