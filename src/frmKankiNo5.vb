' Dialog for a ventilation-volume calculation: it loads a room record and a calculation record
' from shared globals, keeps editable work copies of both, and derives an airflow from a moisture
' value and two absolute humidities. Activate_Renamed loads and computes once, each edit handler
' writes into the work copies and then reruns Calc and Disp (or stores a typed airflow), and
' cmdOK_Click hands the work copies back through TURNR/TURNK and publishes them to the same
' globals, while Cancel publishes nothing. The room type Syubetu chooses which of the exhaust and
' supply values are computed, shown and required. FormLoad must run before Activate_Renamed, since
' Disp writes into the control arrays that FormLoad fills.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Friend Class frmKankiNo5
	Inherits System.Windows.Forms.Form
    ' ''2005/03/04 add start
    Dim IsInitializing As Boolean = True
    ' ----------------------------------------------
    '   フォームタイトルバーから[×]ボタンの除去
    ' ----------------------------------------------
    Public Declare Auto Function GetWindowLongW Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal nIndex As Integer) As Integer
    Public Declare Auto Function SetWindowLongW Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal nIndex As Integer, ByVal dwNewLong As Integer) As Integer

    ''' <summary>
    ''' On WM_CREATE the WS_CAPTION bits are cleared from the window style, so the window is created
    ''' without a title bar and therefore without its close button; every message, WM_CREATE
    ''' included, is still passed to the base WndProc.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As Message)
        Const WM_CREATE As Integer = 1
        Const GWL_STYLE As Integer = -16
        Const WS_CAPTION As Long = &HC00000

        Select Case m.Msg
            Case WM_CREATE
                SetWindowLongW(Me.Handle, GWL_STYLE, CInt(CUInt(GetWindowLongW(Me.Handle, GWL_STYLE)) And (Not WS_CAPTION)))
        End Select
        MyBase.WndProc(m)
    End Sub
    ' ''2005/03/04 add end
	
	' 変数 ---------------------------------------------------------------------------------
	Public picUNIT(3) As System.Windows.Forms.PictureBox
	''' <summary>
	''' Determined-airflow boxes: index 0 (enmExFlg.ex) is exhaust and index 1 is supply, matching
	''' EXKettei and SAKettei.
	''' </summary>
	Public txtV(1) As System.Windows.Forms.TextBox
	'txtV の Index: 0 排気
	Private Enum enmExFlg
		ex = 0
	End Enum
	''' <summary>
	''' Humidity boxes: index 0 edits DAT6 (indoor allowable absolute humidity) and index 1 edits
	''' DAT7 (incoming air), and txtx_Leave keeps DAT6 greater than DAT7.
	''' </summary>
	Public txtx(1) As System.Windows.Forms.TextBox
	Public fraV(1) As System.Windows.Forms.GroupBox
	
	''' <summary>
	''' 0 until Activate_Renamed has finished once; FormLoad resets it to 0.
	''' </summary>
	Private FrmActivateFlag As Short ' フォームのアクティベート実行フラグ
	''' <summary>
	''' The caller records are filled from the globals on activation and written back to them only
	''' by OK, while the wk copies take every edit.
	''' </summary>
	Private RoomRec_Renamed As typAcr.RoomConditionRec ' 呼び元の部屋条件レコード
	Private wkRoomRec As typAcr.RoomConditionRec ' ワーク用部屋条件レコード
	Private KEISANREC As typAcv.VclRec ' 呼び元の計算条件レコード
	Private wkKEISANREC As typAcv.VclRec ' ワーク用計算条件レコード
	''' <summary>
	''' Pre-rendered unit captions, one per picUNIT box, redrawn by picUNIT_Paint; they stay Nothing
	''' until FormLoad.
	''' </summary>
	Private PVT_bmp(3) As System.Drawing.Bitmap

	''' <summary>
	''' Attaches the form to frmACE as an MDI child and shows the parent.
	''' </summary>
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		InitializeComponent()
		IsInitializing = False
		Me.MdiParent = frmACE
		frmACE.Show()
	End Sub
	
	''' <summary>
	''' Errors here are logged by TraceBack and then swallowed.
	''' </summary>
	Private Sub frmKankiNo5_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize
		
        On Error GoTo ERR
        GBLDebugTrace.ZZStart("frmKankiNo5:Form_Resize")
        ' 捜した画面分画面再構築
        ' ＩＮＩＴ中は何もしない
        If IsInitializing Then Exit Sub
        Resize_Renamed()
		
		Exit Sub
ERR: 
        GBLDebugTrace.TraceBack()
	End Sub
	
	''' <summary>
	''' Computes maxZ = DAT5 / (1.2 * (DAT6 - DAT7)) through DROUND; for example DAT5 0.6, DAT6
	''' 0.015 and DAT7 0.010 give 0.6 / 0.006 = 100. A zero or negative humidity difference gives 0
	''' instead of a division, and the result is capped at 999999 and shown in lblQ.
	''' </summary>
	Private Sub Calc()
		Dim maxZ As Integer
		Dim Fw As Integer
		Dim DPAR12 As Double
		
		' ==========================
		' 計算
		' ==========================
		If wkKEISANREC.DAT6 - wkKEISANREC.DAT7 > 0 Then
			DPAR12 = wkKEISANREC.DAT5 / (1.2 * (wkKEISANREC.DAT6 - wkKEISANREC.DAT7))
			maxZ = CInt(Round.DROUND(DPAR12, 1))
		Else
			maxZ = 0
		End If
		
		'2005/06/20 add
		'       上限値を999999とする
		If maxZ > 999999 Then
			maxZ = 999999
		End If
		
		' ３桁上で丸める（排気）
		If wkRoomRec.VRM.Syubetu = 1 Or wkRoomRec.VRM.Syubetu = 3 Then
			' Syubetu 1 and 3 carry exhaust, 1 and 2 carry supply. A determined value is
			' recomputed only when it is still 0 or the calculated value has changed, so a value
			' typed into txtV survives a recalculation that leaves maxZ the same.
			If wkRoomRec.VRM.EXKettei = 0 Or wkRoomRec.VRM.EXKeisan <> maxZ Then
				wkRoomRec.VRM.EXKeisan = maxZ
				Fw = RoundAce.RoundExtention(wkRoomRec.VRM.EXKeisan, 3)
				wkRoomRec.VRM.EXKettei = Fw
			End If
			'2005/06/20 add
			'       上限値を999999とする
			If wkRoomRec.VRM.EXKettei > 999999 Then
				wkRoomRec.VRM.EXKettei = 999999
			End If
		End If
		
		' ３桁上で丸める（給気）
		If wkRoomRec.VRM.Syubetu = 1 Or wkRoomRec.VRM.Syubetu = 2 Then 
			If wkRoomRec.VRM.SAKettei = 0 Or wkRoomRec.VRM.SAKeisan <> maxZ Then 
				wkRoomRec.VRM.SAKeisan = maxZ
				Fw = RoundAce.RoundExtention(wkRoomRec.VRM.SAKeisan, 3)
				wkRoomRec.VRM.SAKettei = Fw
			End If
			'2005/06/20 add
			'       上限値を999999とする
			If wkRoomRec.VRM.SAKettei > 999999 Then 
				wkRoomRec.VRM.SAKettei = 999999
			End If
		End If
		lblQ.Text = Strf_.strform(maxZ, 6, 0)
	End Sub
	
	''' <summary>
	''' Copies the work records into the text boxes; a txtV box whose flow the room type excludes is
	''' left untouched.
	''' </summary>
	Private Sub Disp()
		txtW.Text = Strf_.strform(wkKEISANREC.DAT5, 6, 2)
		txtx(0).Text = Strf_.strform(wkKEISANREC.DAT6, 6, 4)
		txtx(1).Text = Strf_.strform(wkKEISANREC.DAT7, 6, 4)
		If wkRoomRec.VRM.Syubetu = 1 Or wkRoomRec.VRM.Syubetu = 3 Then 
			txtV(0).Text = Strf_.strform(wkRoomRec.VRM.EXKettei, 6, 0)
		End If
		If wkRoomRec.VRM.Syubetu = 1 Or wkRoomRec.VRM.Syubetu = 2 Then 
			txtV(1).Text = Strf_.strform(wkRoomRec.VRM.SAKettei, 6, 0)
		End If
	End Sub
	
    ''' <summary>
    ''' Public so the form can be relaid out from outside; it does nothing until construction has
    ''' finished.
    ''' </summary>
    Public Sub Resize_Renamed()
        ' 捜した画面分画面再構築
        ' ＩＮＩＴ中は何もしない
        If IsInitializing Then Exit Sub
        Call ACV_Resize(Me)
    End Sub

	''' <summary>
	''' Ends the child form with False and closes without touching the globals, so all edits to the
	''' work copies are dropped.
	''' </summary>
	Private Sub cmdCANCEL_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCANCEL.Click
		
		GBLDebugTrace.ZZStart("frmKankiNo5:cmdCANCEL_Click")
		
		frmKInpRoom.EndChildForm(False)
		Me.Close()
		
	End Sub
	
	''' <summary>
	''' Enter commits the value by running the same logic as leaving the box.
	''' </summary>
	Private Sub txtV_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs)
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(eventSender)
		If KeyCode = System.Windows.Forms.Keys.Return Then
			txtV_Leave(txtV(Index), New System.EventArgs())
		End If
	End Sub
	
	''' <summary>
	''' Zero or negative input falls back to the calculated value rounded via RoundExtention, then
	''' the value is capped at 999999 and stored in EXKettei or SAKettei by index. Calc is not
	''' called, so the typed value holds until a calculation input changes maxZ.
	''' </summary>
	Private Sub txtV_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(eventSender)
		
		
		Dim Data As Integer
		
		GBLDebugTrace.ZZStart("frmKankiNo5:txtV_LostFocus")
		
		With txtV(Index)
			Data = Strf_.ChgVal(.Text)
			
			If Data <= 0 Then
				' ３桁上で丸める
				If Index = enmExFlg.ex Then 
					Data = RoundAce.RoundExtention(wkRoomRec.VRM.EXKeisan, 3)
				Else 
					Data = RoundAce.RoundExtention(wkRoomRec.VRM.SAKeisan, 3)
				End If
			End If
			
			'2005/06/20 add
			' 上限値を999999とする
			If Data > 999999 Then
				Data = 999999
			End If
			
			' 決定風量
			Select Case Index
				Case enmExFlg.ex
					wkRoomRec.VRM.EXKettei = Data
				Case 1
					wkRoomRec.VRM.SAKettei = Data
			End Select
            .Text = Strf_.strform(Data, 8, 0)
        End With
    End Sub

    ''' <summary>
    ''' Refuses to close while a flow required by the room type has a determined value of 0: both
    ''' flows for Syubetu 1, supply for 2 and exhaust for 3.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        On Error GoTo Err
        GBLDebugTrace.ZZStart("frmKankiNo5:cmdOK_Click")
        System.Windows.Forms.Application.DoEvents()

        ' 排気・給気が【ゼロ】の場合
        If ((wkRoomRec.VRM.SAKettei = 0 Or wkRoomRec.VRM.EXKettei = 0) And wkRoomRec.VRM.Syubetu = 1) Or _
        (wkRoomRec.VRM.SAKettei = 0 And wkRoomRec.VRM.Syubetu = 2) Or (wkRoomRec.VRM.EXKettei = 0 And wkRoomRec.VRM.Syubetu = 3) Then
            MsgBox("決定風量が【ゼロ】のため終了出来ません", MsgBoxStyle.Exclamation, "換気量計算")
            Exit Sub
        End If
        ' The work copies go to the caller records, which are then published to GBL_EditVentRoom
        ' (as a clone) and GBL_CLREC(1) before the parent is told the edit succeeded.
        TURNR(wkRoomRec, RoomRec_Renamed)
        TURNK(wkKEISANREC, KEISANREC)
        GBL_EditVentRoom = RoomRec_Renamed.Clone
        GBL_CLREC(1) = KEISANREC
        frmKInpRoom.EndChildForm(True)
        Me.Close()
        Exit Sub
Err: 
        GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' Passes the caller records with the work records to SETDATR/SETDATK, then computes and
    ''' displays from the work records.
    ''' </summary>
    Private Sub KEISAN5()

        ' 現在のデータを計算条件にセット
        Call SETDATR(RoomRec_Renamed, wkRoomRec)
        Call SETDATK(KEISANREC, wkKEISANREC)
        Call Calc()
        Call Disp()

    End Sub

    ''' <summary>
    ''' Guarded by FrmActivateFlag, so it loads and computes only once after each FormLoad. Frame1
    ''' stays hidden until the values are calculated and the form resized; on error, MDI input is
    ''' still re-enabled.
    ''' </summary>
    Public Sub Activate_Renamed()
        If FrmActivateFlag = 0 Then
            On Error GoTo Err
            GBLDebugTrace.ZZStart("frmKankiNo5:Activate")

            ' 部屋レコードの読み込み
            RoomRec_Renamed = GBL_EditVentRoom.Clone
            KEISANREC = GBL_CLREC(1)

            ' 部屋情報表示セット
            Call SetRoomInf(Me, RoomRec_Renamed)

            ' 種別による排気/給気Disabledセット
            Call EnabledV(Me, RoomRec_Renamed.VRM.Syubetu)

            ' 計算して表示
            Call KEISAN5()

            ' 始めからＭＤＩChildを大きく表示する為
            ' 一寸追加
            Call Resize_Renamed()
            ' 追加終わり
            System.Windows.Forms.Application.DoEvents()
            Frame1.Visible = True
            frmACE.MDIEnabled = True
            txtW.Focus()

            ' Set last, so an error earlier in this block leaves the flag at 0 and the next
            ' activation tries again.
            FrmActivateFlag = 1
        End If
        Exit Sub

Err: 
        GBLDebugTrace.TraceBack()
        frmACE.MDIEnabled = True
    End Sub

    ''' <summary>
    ''' Wires the control arrays, clears both room records and prepares the unit captions: boxes 0
    ''' to 2 get the airflow unit and box 3 the density unit, each rendered once into a bitmap that
    ''' picUNIT_Paint redraws.
    ''' </summary>
    Public Sub FormLoad()

        Dim i As Short
        Dim wG() As System.Drawing.Graphics

        GBLDebugTrace.ZZStart("frmKankiNo5:Form_Load")

        ' コントロール配列の初期化
        Call mInitCtrlArray()

        RoomRec_Renamed.Initialize()
        wkRoomRec.Initialize()
        FrmActivateFlag = 0

        'コントロールアレイのロード
        ReDim wG(3)
        For i = 0 To 2
            PVT_bmp(i) = New System.Drawing.Bitmap(picUNIT(i).Width, picUNIT(i).Height)
            wG(i) = System.Drawing.Graphics.FromImage(PVT_bmp(i))
            SmartPrint(("m^3@/h"), picUNIT(i), wG(i), New System.Drawing.Font("ＭＳ Ｐ明朝", 11), 5)
            picUNIT(i).BorderStyle = System.Windows.Forms.BorderStyle.None
            wG(i).Dispose()
            picUNIT(i).Invalidate()
        Next 

        PVT_bmp(3) = New System.Drawing.Bitmap(picUNIT(3).Width, picUNIT(3).Height)
        wG(3) = System.Drawing.Graphics.FromImage(PVT_bmp(3))
        SmartPrint(("[kg/m^3@]"), picUNIT(3), wG(3), New System.Drawing.Font("ＭＳ Ｐ明朝", 11), 5)
        picUNIT(3).BorderStyle = System.Windows.Forms.BorderStyle.None
        picUNIT(3).BringToFront()
        wG(3).Dispose()
        picUNIT(3).Invalidate()

        Frame1.Visible = False
    End Sub
    Private Sub txtW_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtW.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000

        If KeyCode = System.Windows.Forms.Keys.Return Then
            txtW_Leave(txtW, New System.EventArgs())
        End If
    End Sub

    ''' <summary>
    ''' Rounds the moisture value with DROUND factor 100, matching the two decimals Disp shows, and
    ''' clamps it to 0.01..999 before recalculating; for example -5 becomes 0.01 and 1500 becomes
    ''' 999.
    ''' </summary>
    Private Sub txtW_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtW.Leave
        On Error GoTo Err

        Dim Data As Double

        GBLDebugTrace.ZZStart("frmKankiNo5:txtW_LostFocus")

        Data = CDbl(Strf_.ChgVal((txtW.Text)))
        Data = Round.DROUND(Data, 100)
        If Data <= 0 Then Data = 0.01
        If Data > 999 Then Data = 999

        wkKEISANREC.DAT5 = Data

        Call Calc()
        Call Disp()
        Exit Sub

Err: 
        GBLDebugTrace.TraceBack()
    End Sub
    Private Sub txtx_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs)
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(eventSender)

        If KeyCode = System.Windows.Forms.Keys.Return Then
            txtx_Leave(txtx(Index), New System.EventArgs())
        End If
    End Sub

    ''' <summary>
    ''' Each humidity must keep DAT6 above DAT7: a violating value restores the old text and sets a
    ''' warning, and a valid one recalculates only if it differs from the stored value by more than
    ''' 0.00001. Text that CDbl cannot parse jumps to Err, leaving the record and message unchanged.
    ''' </summary>
    Private Sub txtx_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(eventSender)

        On Error GoTo Err

        Dim Data As Double
        Dim Fm As String
        Dim Ret As Object

        GBLDebugTrace.ZZStart("frmKankiNo5:txtx_LostFocus")

        Fm = ""
        Ret = InputManSub.TextBoxNumInvalidRange(txtx(Index))

        Data = CDbl(txtx(Index).Text)
        Data = Round.DROUND(Data, 10000)
        Select Case Index
            Case 0
                ' 室内許容絶対湿度
                If Data <= wkKEISANREC.DAT7 Then
                    Fm = "xi＞xoにしてください。"
                    txtx(Index).Text = Strf_.strform(wkKEISANREC.DAT6, 6, 4)
                Else
                    If System.Math.Abs(wkKEISANREC.DAT6 - Data) > 0.00001 Then
                        wkKEISANREC.DAT6 = Data
                        Call Calc()
                        Call Disp()
                    End If
                End If
            Case 1
                ' 導入空気の絶対湿度
                If Data >= wkKEISANREC.DAT6 Then
                    Fm = "Xo＜Xiにしてください。"
                    txtx(Index).Text = Strf_.strform(wkKEISANREC.DAT7, 6, 4)
                Else
                    If System.Math.Abs(wkKEISANREC.DAT7 - Data) > 0.00001 Then
                        wkKEISANREC.DAT7 = Data
                        Call Calc()
                        Call Disp()
                    End If
                End If
        End Select

        ' lblMessage is set every time, so a valid entry clears an earlier warning.
        If Fm <> "" Then Beep()
        lblMessage.Text = Fm
        Exit Sub

Err: 
        GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' Draws the cached bitmap for the box's array index; before FormLoad has built the bitmaps,
    ''' nothing is drawn.
    ''' </summary>
    Private Sub picUNIT_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim Index As Short
        Index = AppUtilForDotNet.GetCtrlIndex(sender)
        If Not PVT_bmp(Index) Is Nothing Then
            e.Graphics.DrawImage(PVT_bmp(Index), 0, 0, PVT_bmp(Index).Width, PVT_bmp(Index).Height)
        End If
    End Sub

    ''' <summary>
    ''' Fills the arrays from the designer controls and attaches the shared handlers; each handler
    ''' is removed first, so calling this again does not subscribe it twice.
    ''' </summary>
    Private Sub mInitCtrlArray()
        '--------------------------------------------------------------------------------
        '   機能：   コントロール配列の設定
        '--------------------------------------------------------------------------------

        GBLDebugTrace.ZZEnt("mInitCtrlArray")

        picUNIT(0) = _picUNIT_0
        picUNIT(1) = _picUNIT_1
        picUNIT(2) = _picUNIT_2
        picUNIT(3) = _picUNIT_3
        txtV(0) = _txtV_0
        txtV(1) = _txtV_1
        txtx(0) = _txtx_0
        txtx(1) = _txtx_1
        fraV(0) = _fraV_0
        fraV(1) = _fraV_1

        RemoveHandler _picUNIT_0.Paint, AddressOf Me.picUNIT_Paint
        RemoveHandler _picUNIT_1.Paint, AddressOf Me.picUNIT_Paint
        RemoveHandler _picUNIT_2.Paint, AddressOf Me.picUNIT_Paint
        RemoveHandler _picUNIT_3.Paint, AddressOf Me.picUNIT_Paint

        RemoveHandler _txtV_0.KeyDown, AddressOf Me.txtV_KeyDown
        RemoveHandler _txtV_0.Leave, AddressOf Me.txtV_Leave
        RemoveHandler _txtV_1.KeyDown, AddressOf Me.txtV_KeyDown
        RemoveHandler _txtV_1.Leave, AddressOf Me.txtV_Leave

        RemoveHandler _txtx_0.KeyDown, AddressOf Me.txtx_KeyDown
        RemoveHandler _txtx_0.Leave, AddressOf Me.txtx_Leave
        RemoveHandler _txtx_1.KeyDown, AddressOf Me.txtx_KeyDown
        RemoveHandler _txtx_1.Leave, AddressOf Me.txtx_Leave


        AddHandler _picUNIT_0.Paint, AddressOf Me.picUNIT_Paint
        AddHandler _picUNIT_1.Paint, AddressOf Me.picUNIT_Paint
        AddHandler _picUNIT_2.Paint, AddressOf Me.picUNIT_Paint
        AddHandler _picUNIT_3.Paint, AddressOf Me.picUNIT_Paint

        AddHandler _txtV_0.KeyDown, AddressOf Me.txtV_KeyDown
        AddHandler _txtV_0.Leave, AddressOf Me.txtV_Leave
        AddHandler _txtV_1.KeyDown, AddressOf Me.txtV_KeyDown
        AddHandler _txtV_1.Leave, AddressOf Me.txtV_Leave


        AddHandler _txtx_0.KeyDown, AddressOf Me.txtx_KeyDown
        AddHandler _txtx_0.Leave, AddressOf Me.txtx_Leave
        AddHandler _txtx_1.KeyDown, AddressOf Me.txtx_KeyDown
        AddHandler _txtx_1.Leave, AddressOf Me.txtx_Leave

        GBLDebugTrace.ZZExit("mInitCtrlArray")
    End Sub
End Class
