' Calculates ventilation volume for a refrigerator-machine room. Up to four sheet rows each hold a
' refrigeration tonnage and a unit count; each row's airflow is derived and summed, then compared
' with room volume times air changes, and the larger value becomes the calculated exhaust and/or
' supply volume. FormLoad prepares the controls and unit bitmaps. Activate_Renamed runs once: it
' copies the room and row records from gblACVind, then KEISAN8 builds working copies and
' calculates and displays them. Edits change only the working copies (wkRoomRec, wkKEISANREC) and
' rerun Calc and a display routine; cmdOK writes them back to the originals and gblACVind, while
' cmdCANCEL discards them.
Option Strict Off
Option Explicit On

Imports FarPoint.Win.Spread

Friend Class frmKankiNo8
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' DPI追加対応
    ''' </summary>
    <System.Runtime.InteropServices.DllImport("user32.dll", CharSet:=System.Runtime.InteropServices.CharSet.Auto)>
    Public Shared Function SetWindowLongW(ByVal hWnd As IntPtr, ByVal nIndex As Integer, ByVal dwNewLong As Integer) As Integer
    End Function
    <System.Runtime.InteropServices.DllImport("user32.dll", CharSet:=System.Runtime.InteropServices.CharSet.Auto)>
    Public Shared Function GetWindowLongW(ByVal hWnd As IntPtr, ByVal nIndex As Integer) As Integer
    End Function

    ''' <summary>
    ''' Before the base handler processes the create message, this reads the window's style value at
    ''' index -16 and writes it back with the &amp;HC00000 bits cleared, so the change is in place
    ''' when the window is first laid out.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        Select Case m.Msg
            Case &H1 'WM_CREATE
                Dim style As UInteger = CUInt(GetWindowLongW(Me.Handle, -16))
                SetWindowLongW(Me.Handle, -16, CInt(style And (Not &HC00000)))
        End Select
        MyBase.WndProc(m)
    End Sub

    ''' <summary>
    ''' These control arrays are filled in mInitCtrlArray from the individual designer controls.
    ''' Index 0 of lblV and txtV is the exhaust side and index 1 is the supply side, as txtV_Leave
    ''' and DispV show.
    ''' </summary>
    Public lblV(1) As System.Windows.Forms.Label
    Public picUNIT(5) As System.Windows.Forms.PictureBox
    Public txtV(1) As System.Windows.Forms.TextBox
    Public fraV(1) As System.Windows.Forms.GroupBox

    ''' <summary>
    ''' Set to 1 at the end of the first Activate_Renamed. It blocks repeated initialisation and
    ''' keeps spdTable_Change from acting before the data is loaded.
    ''' </summary>
    Private FrmActivateFlag As Short
    ''' <summary>
    ''' The room record as received from gblACVind. It is only overwritten from wkRoomRec when OK is
    ''' accepted.
    ''' </summary>
    Private RoomRec_Renamed As typAcr.RoomConditionRec
    ''' <summary>
    ''' The working room record that every recalculation and edit changes.
    ''' </summary>
    Private wkRoomRec As typAcr.RoomConditionRec
    ''' <summary>
    ''' Row records exchanged with gblACVind at indices 1 to KIKIMAX+1. The working copy wkKEISANREC
    ''' only has indices 0 to 4, and the screen uses indices 1 to KIKIMAX.
    ''' </summary>
    Private KEISANREC(5) As typAcv.VclRec
    ''' <summary>
    ''' Passed to SetDataKeh and TURNKHO with the row arrays and exported as GBL_CLNUM on OK.
    ''' </summary>
    Private rs As Short
    Private wkKEISANREC(4) As typAcv.VclRec
    Private Ond As typAcv.VclRec
    ''' <summary>
    ''' KIKIMAX is the number of editable rows (set to 4 on activation). KIKISU counts the rows with
    ''' RecATR above zero; it rises in EditTable and is passed to KIKIDEL on delete.
    ''' </summary>
    Private KIKIMAX As Short
    Private KIKISU As Short
    '-------------------------------------------------------------------
    '   印刷用
    '-------------------------------------------------------------------
    Dim PVT_bmp(5) As Bitmap
    '-------------------------------------------------------------------
    '   PROC            Form_Resize
    '   機能            フォームリサイズ
    '   返り値          なし
    '   機能説明        なし
    '   備考            なし
    '-------------------------------------------------------------------
    Private IsInitializing As Boolean
    Private PVTDPIResize As Boolean = False
	Private Sub frmKankiNo8_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize
        On Error GoTo Form_Resize_Err
        AppMain.GBLDebugTrace.ZZStart("frmKankiNo8:Form_Resize")

        If IsInitializing Then Exit Sub
        '   フォームリサイズ 
        Call Resize_Renamed()
        Exit Sub
Form_Resize_Err:
        Call AppMain.GBLDebugTrace.TraceBack()
	End Sub
	
	
	''' <summary>
	''' Each active row gives DAT11 = 24×tonnage for tonnage under 100, otherwise 120×tonnage^0.65,
	''' rounded by Round.AROUND and multiplied by the unit count DAT3. The row value and the running
	''' total QQ are each capped at 999999. QQ goes to sheet cell (4,3), the total row. The room
	''' requirement Q1 is volume × air changes, and the larger of QQ and Q1 becomes Q. Example:
	''' tonnage 50 with 2 units gives 1200×2 = 2400; with volume 200 and 10 changes Q1 = 2000, so Q
	''' = 2400 and lblQ shows ＞.
	''' </summary>
	Private Sub Calc()
        Dim r As Short
        Dim Q1 As Integer
        Dim wkStr As String
		' 変数
		Dim QQ As Integer
		Dim Q As Integer
		
		Dim ret As Integer
		
		' 処理
		QQ = 0
		' 法定冷凍トン20～100未満⇒Ｑ1＝（0.4×60Ｔ）×Ｎ
		' 法定冷凍トン100以上　　⇒Ｑ1＝（2×60Ｔ^0.65）×Ｎ
		For r = 1 To KIKIMAX
			' 加算される冷凍機台数より台数を掛算
			If wkKEISANREC(r).RecATR > 0 Then
                ' The two branches together cover every tonnage. At 100 the formula changes:
                ' 120×100^0.65 is about 2394 per unit, against 2376 from the linear formula just
                ' below.
                If wkKEISANREC(r).DAT2 < 100 Then
                    wkKEISANREC(r).DAT11 = CInt(Round.AROUND(24.0# * wkKEISANREC(r).DAT2, 1) * wkKEISANREC(r).DAT3)
                ElseIf wkKEISANREC(r).DAT2 >= 100 Then
                    wkKEISANREC(r).DAT11 = CInt(Round.AROUND(120 * wkKEISANREC(r).DAT2 ^ 0.65#, 1) * wkKEISANREC(r).DAT3)
                End If
                If wkKEISANREC(r).DAT11 > 999999 Then wkKEISANREC(r).DAT11 = 999999
                QQ = QQ + wkKEISANREC(r).DAT11
			End If
            If QQ > 999999 Then QQ = 999999
		Next 
        ' The total is written into the locked total row, which cannot be edited.
        spdTable_Sheet1.Cells(4, 3).Text = strform(QQ, 8, 0)
		
		'--- 補正後 ----------------------------------------------------------------------
		Q1 = Round.DROUND(wkRoomRec.ROOM.Youseki * wkRoomRec.VRM.Kaisu, 1)
        If Q1 > 999999 Then Q1 = 999999
        ' Q is the larger of the two volumes; when they are equal either one serves.
        If QQ >= Q1 Then
            Q = QQ
        ElseIf QQ < Q1 Then
            Q = Q1
        End If
        If Q > 999999 Then Q = 999999
        lblQ2.Text = strform(Q1, 6, 0)
        If QQ > Q1 Then
            wkStr = "＞"
        ElseIf QQ < Q1 Then
            wkStr = "＜"
        Else
            wkStr = "＝"
        End If
        lblQ.Text = wkStr
        '   排風機（排気設計用）
        If wkRoomRec.VRM.Syubetu = 1 Or wkRoomRec.VRM.Syubetu = 3 Then
            ' The decided exhaust volume is recalculated only when it is still zero or the
            ' calculated volume has changed. Otherwise a value the user typed into txtV(0)
            ' survives further recalculations.
            If wkRoomRec.VRM.EXKettei = 0 Or wkRoomRec.VRM.EXKeisan <> Q Then
                wkRoomRec.VRM.EXKeisan = Q
                ret = RoundAce.RoundExtention(wkRoomRec.VRM.EXKeisan, 3)
                wkRoomRec.VRM.EXKettei = ret
            End If
            If wkRoomRec.VRM.EXKettei > 999999 Then wkRoomRec.VRM.EXKettei = 999999
        End If
        '   送風機（給気設計用）
        If wkRoomRec.VRM.Syubetu = 1 Or wkRoomRec.VRM.Syubetu = 2 Then
            ' Uses the same keep-unless-changed rule as the exhaust side, here for the decided
            ' supply volume.
            If wkRoomRec.VRM.SAKettei = 0 Or wkRoomRec.VRM.SAKeisan <> Q Then
                wkRoomRec.VRM.SAKeisan = Q
                ret = RoundAce.RoundExtention(wkRoomRec.VRM.SAKeisan, 3)
                wkRoomRec.VRM.SAKettei = ret
            End If
            If wkRoomRec.VRM.SAKettei > 999999 Then wkRoomRec.VRM.SAKettei = 999999
        End If
		
	End Sub
	
	''' <summary>
	''' Refreshes every row, the volume label, the air-change box and the airflow fields from the
	''' working records. Rows without RecATR are shown blank.
	''' </summary>
	Private Sub Disp()
		
		Dim r As Integer
		For r = 1 To KIKIMAX
			Disp1Line(r)
		Next 
		lblY.Text = CStr(strform(wkRoomRec.ROOM.Youseki, 8, 1))
        txtKaisuu.Text = strform(wkRoomRec.VRM.Kaisu, 2, 0)
		DispV()
	End Sub
	
	''' <summary>
	''' Builds wkRoomRec from the received room record and clears wkKEISANREC for KIKIMAX rows.
	''' SetDataKeh then fills the working rows from KEISANREC, before the first calculation and
	''' display. The active cell is set to the top row, second column, which is the tonnage input.
	''' </summary>
	Private Sub KEISAN8()
		' 機器データ指定
		Call SETDATR(RoomRec_Renamed, wkRoomRec)
		Call Init_VCL_DATA(wkKEISANREC, KIKIMAX)
		' 変更要チェック
		' SetDataKeh で変更チェックする
		Call SetDataKeh(KEISANREC, wkKEISANREC, Ond, rs, KIKISU)
        Calc()
        Disp()
        spdTable_Sheet1.SetActiveCell(0, 1)
	End Sub
	
	'UPGRADE_WARNING: イベント Form.Resize には新しい動作があります。 をクリックしてください。
	Public Sub Resize_Renamed()
        If IsInitializing Then
            Exit Sub
        End If
        Call ACV_Resize(Me)
	End Sub
	
	''' <summary>
	''' Closes without copying the working records back, so every edit made on this screen is
	''' discarded.
	''' </summary>
	Private Sub cmdCANCEL_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCANCEL.Click
		
		AppMain.GBLDebugTrace.ZZStart("frmKankiNo8:cmdCANCEL_Click")
		
		frmKInpRoom.EndChildForm(False)
		
		Me.Close()
	End Sub
	
	''' <summary>
	''' DoEvents lets a pending Leave handler of the focused text box run before the checks, so a
	''' just-typed decided volume is stored first.
	''' </summary>
	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
		
		On Error GoTo cmdOK_Click_Err
		AppMain.GBLDebugTrace.ZZStart("frmKankiNo8:cmdOK_Click")
		
		' フォーカス移動
		System.Windows.Forms.Application.DoEvents()
		
		' OK is refused when a decided volume that the room type requires is zero. Type 1 needs
		' both, type 2 only supply and type 3 only exhaust.
		If ((wkRoomRec.VRM.SAKettei = 0 Or wkRoomRec.VRM.EXKettei = 0) And wkRoomRec.VRM.Syubetu = 1) Or (wkRoomRec.VRM.SAKettei = 0 And wkRoomRec.VRM.Syubetu = 2) Or (wkRoomRec.VRM.EXKettei = 0 And wkRoomRec.VRM.Syubetu = 3) Then
			Call MsgBox("決定風量が【ゼロ】のため終了出来ません", MsgBoxStyle.Exclamation, "換気量計算")
			Exit Sub
		End If
		
		' 最終データをセットする
		' 部屋条件のセット
        Call TURNR(wkRoomRec, RoomRec_Renamed)
		' 機器データのセット
		Call TURNKHO(wkKEISANREC, KEISANREC, Ond, rs)
		' プロジェクトに渡す部屋条件をセットする
        gblACVind.GBL_EditVentRoom = RoomRec_Renamed.Clone
        ' プロジェクトに渡す機器算出データをセットする
        For r As Short = 1 To KIKIMAX + 1
            ' This copies indices 1 to KIKIMAX+1, the same range Activate_Renamed read, so the
            ' fifth record returns to the project too.
            gblACVind.GBL_CLREC(r) = KEISANREC(r)
        Next

        gblACVind.GBL_CLNUM = rs
		
		frmKInpRoom.EndChildForm(True)
		Me.Close()
		Exit Sub
		
		'--------------------------------------------------------------------------------
cmdOK_Click_Err: 
		Call AppMain.GBLDebugTrace.TraceBack()
	End Sub
	
    '========================================================================================
    ' モジュール名：Activate_Renamed
    '  機能：起動時に機器構成をセット
    '  返り値：無し
    '========================================================================================
    Public Sub Activate_Renamed()
        ' The guard makes the load run once per opening, even if the form is activated again.
        If FrmActivateFlag = 0 Then
            On Error GoTo Form_Load_ERR
            AppMain.GBLDebugTrace.ZZStart("frmKankiNo8:Activate")
            '----------------------------------------------------------------------------------------------------------
            '   初期化処理
            '----------------------------------------------------------------------------------------------------------
            Dim r As Short
            '
            KIKIMAX = 4
            ' The room is taken as a Clone, so edits here do not reach the global record until OK
            ' stores a new clone.
            RoomRec_Renamed = gblACVind.GBL_EditVentRoom.Clone
            For r = 1 To KIKIMAX + 1
                KEISANREC(r) = gblACVind.GBL_CLREC(r)
            Next

            rs = gblACVind.GBL_CLNUM
            ' 計算モード判定
            Call SetRoomInf(Me, RoomRec_Renamed)
            Call EnabledV2(Me, RoomRec_Renamed.VRM.Syubetu)
            '----------------------------------------------------------------------------------------------------------
            '   計算処理、表示処理
            '----------------------------------------------------------------------------------------------------------
            Call KEISAN8()
            Call Resize_Renamed()
            '----------------------------------------------------------------------------------------------------------
            '   画面表示
            '----------------------------------------------------------------------------------------------------------
            Application.DoEvents()
            ' Frame1 was hidden in FormLoad and is shown only after the data is calculated and
            ' displayed. The MDI parent, disabled during load, is re-enabled here.
            Frame1.Visible = True
            My.Forms.frmACE.MDIEnabled = True
            'エディットコントロール初期値をセット 2004/08/14
            spdTable.Focus()
            FrmActivateFlag = 1
        End If
        Exit Sub

Form_Load_ERR:
        Call AppMain.GBLDebugTrace.TraceBack()
        ' The MDI parent is also re-enabled on error, so a failed load does not leave the main
        ' window disabled.
        My.Forms.frmACE.MDIEnabled = True
    End Sub

    '========================================================================================
    ' モジュール名：Form_Load
    '　機能：起動時の処理
    '========================================================================================
    Public Sub FormLoad()
        Dim i As Short
        On Error GoTo Form_Load_ERR
        AppMain.GBLDebugTrace.ZZStart("frmKankiNo8:Form_Load")

        ' The control arrays must be filled first, because the bitmap loop below indexes picUNIT.
        Call mInitCtrlArray()

        ' The flag makes the DPI scaling apply only once, even if FormLoad is called again on the
        ' same instance.
        If PVTDPIResize = False Then
            DPIUtil.AllResizeByDPI(Me, False)
            PVTDPIResize = True
        End If

        '----------------------------------------------------------------------------------------------------------
        '　初期化
        '----------------------------------------------------------------------------------------------------------
        RoomRec_Renamed.Initialize()
        wkRoomRec.Initialize()
        '
        FrmActivateFlag = 0
        ' The main MDI window stays disabled until Activate_Renamed finishes.
        My.Forms.frmACE.MDIEnabled = False
        '----------------------------------------------------------------------------------------------------------
        '　画面表示
        '----------------------------------------------------------------------------------------------------------
        Dim g(5) As Graphics
        ' Each unit caption is rendered once into a bitmap sized to its picture box. The Graphics
        ' object is disposed right away, and Invalidate makes picUNIT_Paint draw the bitmap.
        For i = 0 To 4
            PVT_bmp(i) = New Bitmap(picUNIT(i).Width, picUNIT(i).Height)
            g(i) = Graphics.FromImage(PVT_bmp(i))
            Using fnt As New Font("ＭＳ Ｐ明朝", 11)
                SmartPrint_.SmartPrint("m^3@/h", picUNIT(i), g(i), _
                fnt, 5)
            End Using
            picUNIT(i).BorderStyle = BorderStyle.None
            g(i).Dispose()
            picUNIT(i).Invalidate()
        Next
        ' The sixth unit box gets a bracketed caption in a smaller font. It is brought to the
        ' front so other controls do not cover it.
        PVT_bmp(5) = New Bitmap(picUNIT(5).Width, picUNIT(5).Height)
        g(5) = Graphics.FromImage(PVT_bmp(5))
        Using fnt As New Font("ＭＳ Ｐ明朝", 10)
            SmartPrint_.SmartPrint("[m^3@/h]", picUNIT(5), g(5), _
            fnt, 5)
        End Using
        picUNIT(5).BorderStyle = BorderStyle.None
        picUNIT(5).BringToFront()
        g(5).Dispose()
        picUNIT(5).Invalidate()
        ' Column 0 in rows 0 to 3 and columns 0 to 2 of the total row take the system control
        ' colour. Cell column 3 in every row takes the fixed colour given by FromOle.
        spdTable_Sheet1.Cells(0, 0, 3, 0).BackColor = System.Drawing.SystemColors.Control
        spdTable_Sheet1.Cells(0, 3, 3, 3).BackColor = System.Drawing.ColorTranslator.FromOle(&H80FFFF)
        spdTable_Sheet1.Cells(4, 0, 4, 2).BackColor = System.Drawing.SystemColors.Control
        spdTable_Sheet1.Cells(4, 3, 4, 3).BackColor = System.Drawing.ColorTranslator.FromOle(&H80FFFF)

        Frame1.Visible = False

        '----------------------------------------------------------------------------------------------------------
        '　スプレッドシートの初期化
        '----------------------------------------------------------------------------------------------------------
        AppUtilForDotNet.setSPDDefaultCursor(spdTable)
        AppUtilForDotNet.setSPDInpStructLock(spdTable_Sheet1, 3)
        AppUtilForDotNet.setSPDInpStructLock(spdTable_Sheet1, 0)

        ' The whole total row (row index 4, columns 0 to 3) is locked, so only the machine rows
        ' can be edited.
        spdTable_Sheet1.Cells(4, 0, 4, 3).Locked = True

        AppUtilForDotNet.setSPDInputMap(spdTable)
        setSPDInputMapLRKey(spdTable)

        Call AppUtilForDotNet.spdInitFor5_0J(Me, Me.Name)

        Exit Sub

        '--------------------------------------------------------------------------------
Form_Load_ERR:
        Call AppMain.GBLDebugTrace.TraceBack()
    End Sub

    Private Sub frmKankiNo8_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' スプレッドのロックフラグをクリア
        spdTable.SuspendLayout()
        ' Clears rows and columns across the whole sheet as the form closes.
        spdTable_Sheet1.ClearRange(0, 0, spdTable_Sheet1.RowCount, spdTable_Sheet1.ColumnCount, True)
    End Sub

    ''' <summary>
    ''' Entering the sheet turns the IME off and passes 2 and True to gSetSpdFocusLine. Leaving it
    ''' passes 1 and False.
    ''' </summary>
    Private Sub spdTable_GotFocus(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles spdTable.GotFocus
        spdTable_Sheet1.OperationMode = OperationMode.Normal
        spdTable.SelectionBlockOptions = SelectionBlockOptions.Columns
        spdTable.ImeMode = System.Windows.Forms.ImeMode.Off

        AppUtilForDotNet.gSetSpdFocusLine(sender, 2, True)
    End Sub

    ''' <summary>
    ''' Ending a cell edit runs spd_CRPress on the sheet and forces the IME back off.
    ''' </summary>
    Private Sub spdTable_EditModeOff(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles spdTable.EditModeOff
        spd_CRPress(spdTable)
        spdTable.ImeMode = System.Windows.Forms.ImeMode.Off
    End Sub

    Private Sub spdTable_EditModeOn(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles spdTable.EditModeOn
        spdTable.EditingControl.ImeMode = System.Windows.Forms.ImeMode.Off
    End Sub

    Private Sub spdTable_LeaveCell(ByVal sender As System.Object, ByVal eventArgs As FarPoint.Win.Spread.LeaveCellEventArgs) Handles spdTable.LeaveCell
        spd_LeaveCell(spdTable, eventArgs.Column, eventArgs.Row, eventArgs.NewColumn, eventArgs.NewRow)
        spdTable.ImeMode = System.Windows.Forms.ImeMode.Off
    End Sub

    Private Sub spdTable_LostFocus(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles spdTable.LostFocus
        spdTable_Sheet1.OperationMode = OperationMode.Normal
        spdTable.SelectionBlockOptions = SelectionBlockOptions.Columns
        AppUtilForDotNet.gSetSpdFocusLine(sender, 1, False)
    End Sub

    ''' <summary>
    ''' Enter calls the Leave handler directly, so pressing Enter recalculates without moving focus.
    ''' </summary>
    Private Sub txtKaisuu_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtKaisuu.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        If KeyCode = System.Windows.Forms.Keys.Return Then
            Call txtKaisuu_Leave(txtKaisuu, New System.EventArgs())
        End If
    End Sub

    Private Sub txtKaisuu_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtKaisuu.Leave
        On Error GoTo txtKaisuu_LostFocus_Err
        Dim wkShort As Short
        Dim wkRet As Short
        AppMain.GBLDebugTrace.ZZStart("frmKankiNo8:txtKaisuu_LostFocus")

        ' The entry is converted with CShort. A text that cannot convert goes to the error
        ' handler, leaving the air-change count and the display unchanged.
        wkRet = TextBoxNumInvalidRange(txtKaisuu)
        wkShort = CShort(txtKaisuu.Text)
        wkRoomRec.VRM.Kaisu = wkShort
        ' After the air-change count changes, Q1 and both decided volumes may change, so a full
        ' recalculation and display follow.
        Call Calc()
        Call Disp()
        Exit Sub

txtKaisuu_LostFocus_Err:
        Call AppMain.GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' Shared by both txtV boxes. The index from GetCtrlIndex selects the box, and Enter runs the
    ''' Leave logic at once.
    ''' </summary>
    Private Sub txtV_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs)
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(eventSender)
        If KeyCode = System.Windows.Forms.Keys.Return Then
            Call txtV_Leave(txtV(Index), New System.EventArgs())
        End If
    End Sub

    Private Sub txtV_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(eventSender)
        Dim wk As Integer
        AppMain.GBLDebugTrace.ZZStart("frmKankiNo8:txtV_LostFocus")

        wk = ChgVal(txtV(Index).Text)
        ' A zero, negative or unparsable entry falls back to the calculated volume passed through
        ' RoundExtention. A blank box therefore restores the default decided volume.
        If wk <= 0 Then
            If Index = 0 Then
                ' 排風機
                wk = RoundAce.RoundExtention(wkRoomRec.VRM.EXKeisan, 3)
            Else
                ' 送風機
                wk = RoundAce.RoundExtention(wkRoomRec.VRM.SAKeisan, 3)
            End If
        End If
        If wk > 999999 Then wk = 999999

        ' The decided volume typed here is kept by Calc as long as the calculated volume does not
        ' change.
        Select Case Index
            Case 0
                wkRoomRec.VRM.EXKettei = wk
            Case 1
                wkRoomRec.VRM.SAKettei = wk
        End Select

        txtV(Index).Text = strform(wk, 8, 0)
    End Sub

    Private Sub spdTable_Change(ByVal sender As System.Object, ByVal eventArgs As FarPoint.Win.Spread.ChangeEventArgs) Handles spdTable.Change
        ' Changes made before activation completes are ignored. The total row and anything outside
        ' rows 0 to 4 are not edited here.
        If FrmActivateFlag <> 1 Then Exit Sub

        AppMain.GBLDebugTrace.ZZStart("frmKankiNo8:spdTable_Change")
        If eventArgs.Row < 0 Or eventArgs.Row > 4 Then Exit Sub
        ' The zero-based sheet column and row are made one-based, to match EditTable and the
        ' record indices.
        Call EditTable(eventArgs.Column + 1, eventArgs.Row + 1)
    End Sub

    ''' <summary>
    ''' The cell text is parsed, a negative value is clamped to 0, and the result is rounded to one
    ''' decimal with Round.DROUND. Writing to a blank row first activates it: RecATR is set, the
    ''' count defaults to 1 and KIKISU goes up. Column 2 stores tonnage, raised to at least 20;
    ''' column 3 stores the unit count, at least 1. CInt then rounds to a whole number. Example:
    ''' typing 15 as tonnage stores 20, and with 1 unit the row gives 24×20 = 480.
    ''' </summary>
    Sub EditTable(ByRef Col As Integer, ByRef Row As Integer)
        Dim wk As String
        Dim wkDouble As Double

        wk = spdTable_Sheet1.Cells(Row - 1, Col - 1).Text
        wkDouble = ChgVal(wk)
        If wkDouble < 0 Then
            wkDouble = 0
        End If
        wkDouble = Round.DROUND(wkDouble, 1)

        'DESC:冷凍機台数を加算
        If wkKEISANREC(Row).RecATR <= 0 Then
            KIKISU = KIKISU + 1
            wkKEISANREC(Row).RecATR = 1
            wkKEISANREC(Row).DAT3 = 1

            Call Disp1Line(Row)
        End If

        ' 室条件取得
        Select Case Col
            Case 2
                If wkDouble < 20 Then
                    wkDouble = 20
                End If
                wkKEISANREC(Row).DAT2 = CInt(wkDouble)
            Case 3
                If wkDouble <= 0 Then
                    wkDouble = 1
                End If
                wkKEISANREC(Row).DAT3 = CInt(wkDouble)
        End Select
        ' After Calc, only the edited row and the airflow fields are redrawn. The other rows keep
        ' their earlier values, since their inputs have not changed.
        Call Calc()
        Call Disp1Line(Row)
        Call DispV()
    End Sub


    '-------------------------------------------------------------------
    '   PROC            DispV
    '   機能            風量出力処理
    '   返り値          なし
    '   機能説明        なし
    '   備考            なし
    '-------------------------------------------------------------------
    Private Sub DispV()
        ' Each side is written only when the room type uses it. The fields of an unused side keep
        ' whatever they showed before.
        If wkRoomRec.VRM.Syubetu = 1 Or wkRoomRec.VRM.Syubetu = 3 Then
            lblV(0).Text = CStr(strform(wkRoomRec.VRM.EXKeisan, 6, 0))
            txtV(0).Text = CStr(strform(wkRoomRec.VRM.EXKettei, 6, 0))
        End If
        If wkRoomRec.VRM.Syubetu = 1 Or wkRoomRec.VRM.Syubetu = 2 Then
            lblV(1).Text = CStr(strform(wkRoomRec.VRM.SAKeisan, 6, 0))
            txtV(1).Text = CStr(strform(wkRoomRec.VRM.SAKettei, 6, 0))
        End If


    End Sub

    '-------------------------------------------------------------------
    '   PROC            picUNIT_Paint
    '   機能            単位ピクチャーの描画処理
    '   返り値          なし
    '   機能説明        単位をピクチャーに出力する。
    '   備考            2009/12/11 単位ピクチャーの背景色を変更させるために作成
    '-------------------------------------------------------------------
    Private Sub picUNIT_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim Index As Short

        ' The control index picks the matching pre-rendered bitmap. Before FormLoad has created
        ' it, nothing is drawn.
        Index = AppUtilForDotNet.GetCtrlIndex(sender)

        If Not PVT_bmp(Index) Is Nothing Then
            e.Graphics.DrawImage(PVT_bmp(Index), 0, 0, _
            PVT_bmp(Index).Width, PVT_bmp(Index).Height)
        End If
    End Sub

    ''' <summary>
    ''' PreviewKeyDownイベントハンドラ
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="eventArgs"></param>
    ''' <remarks></remarks>
    Private Sub spdTable_PreviewKeyDown(ByVal sender As System.Object, ByVal eventArgs As System.Windows.Forms.PreviewKeyDownEventArgs) Handles spdTable.PreviewKeyDown

        ' EXITSUB方式なのは今まで個別実装されていたものをそのまま初期設定化したため
        On Error GoTo EXE_ERR
        AppMain.GBLDebugTrace.ZZEnt("spdKRoom_PreviewKeyDown")
        ' Key handling goes to spd_PreviewKeyDown, and the IME is forced off afterwards.
        spd_PreviewKeyDown(sender, eventArgs)
        spdTable.ImeMode = System.Windows.Forms.ImeMode.Off
        Exit Sub
EXE_ERR:
        Call AppMain.GBLDebugTrace.TraceBack()
    End Sub

    '-------------------------------------------------------------------
    '   PROC            mInitCtrlArray
    '   機能            描画用、入力用コントロール配列を初期化
    '   返り値          なし
    '   機能説明        なし
    '   備考            主に変更のためのイベントハンドラ削除と追加用イベントハンドラ定義を含む
    '-------------------------------------------------------------------
    Private Sub mInitCtrlArray()
        AppMain.GBLDebugTrace.ZZEnt("mInitCtrlArray")

        '描画用コントロール配列を初期化
        lblV(0) = _lblV_0
        lblV(1) = _lblV_1

        picUNIT(0) = _picUNIT_0
        picUNIT(1) = _picUNIT_1
        picUNIT(2) = _picUNIT_2
        picUNIT(3) = _picUNIT_3
        picUNIT(4) = _picUNIT_4
        picUNIT(5) = _picUNIT_5

        '入力用コントロール配列を初期化
        txtV(0) = _txtV_0
        txtV(1) = _txtV_1

        fraV(0) = _fraV_0
        fraV(1) = _fraV_1

        'コントロール配列専用イベントハンドラを解除
        RemoveHandler _picUNIT_0.Paint, AddressOf Me.picUNIT_Paint
        RemoveHandler _picUNIT_1.Paint, AddressOf Me.picUNIT_Paint
        RemoveHandler _picUNIT_2.Paint, AddressOf Me.picUNIT_Paint
        RemoveHandler _picUNIT_3.Paint, AddressOf Me.picUNIT_Paint
        RemoveHandler _picUNIT_4.Paint, AddressOf Me.picUNIT_Paint
        RemoveHandler _picUNIT_5.Paint, AddressOf Me.picUNIT_Paint

        RemoveHandler _txtV_0.KeyDown, AddressOf Me.txtV_KeyDown
        RemoveHandler _txtV_0.Leave, AddressOf Me.txtV_Leave
        RemoveHandler _txtV_1.KeyDown, AddressOf Me.txtV_KeyDown
        RemoveHandler _txtV_1.Leave, AddressOf Me.txtV_Leave

        'コントロール配列専用イベントハンドラを変更/追加
        'picUNITのPaintイベントでは単位をPictureBoxに描画するようにする
        AddHandler _picUNIT_0.Paint, AddressOf Me.picUNIT_Paint
        AddHandler _picUNIT_1.Paint, AddressOf Me.picUNIT_Paint
        AddHandler _picUNIT_2.Paint, AddressOf Me.picUNIT_Paint
        AddHandler _picUNIT_3.Paint, AddressOf Me.picUNIT_Paint
        AddHandler _picUNIT_4.Paint, AddressOf Me.picUNIT_Paint
        AddHandler _picUNIT_5.Paint, AddressOf Me.picUNIT_Paint

        AddHandler _txtV_0.KeyDown, AddressOf Me.txtV_KeyDown
        AddHandler _txtV_0.Leave, AddressOf Me.txtV_Leave
        AddHandler _txtV_1.KeyDown, AddressOf Me.txtV_KeyDown
        AddHandler _txtV_1.Leave, AddressOf Me.txtV_Leave

        AppMain.GBLDebugTrace.ZZExit("mInitCtrlArray")

    End Sub

    Private Sub cmdDELETE_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDelete.Click

        AppMain.GBLDebugTrace.ZZStart("frmKankiNo8:cmdDELETE_Click")

        Call DeleteKiki(spdTable_Sheet1)

    End Sub

    '-------------------------------------------------------------------
    '   PROC            DeleteKiki
    '   機能            選択行の冷凍機を削除して再計算・再表示する
    '   返り値          なし
    '   引数            sheet : 冷凍機の表
    '-------------------------------------------------------------------
    Private Sub DeleteKiki(ByRef sheet As FarPoint.Win.Spread.SheetView)
        On Error GoTo ErrorHandler
        Dim ANS As Short
        Dim PT As Short

        ' The form is disabled while the confirmation is open. It is re-enabled on both the normal
        ' and the error path.
        Me.Enabled = False
        ' PT is the one-based row number. The check against KIKIMAX excludes the fifth, total row.
        PT = sheet.ActiveRowIndex + 1
        ' 合計行は削除しない
        If PT <= KIKIMAX Then
            ANS = MsgBox("No." & PT & " の冷凍機を削除します。よろしいですか？", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, "換気量計算［冷凍機室］")
            If ANS = MsgBoxResult.Ok Then
                ' After KIKIDEL removes the row from the working records and adjusts KIKISU,
                ' everything is recalculated and every row is redisplayed.
                Call KIKIDEL(PT, wkKEISANREC, KIKISU, KIKIMAX)
                Call Calc()
                Call Disp()
            End If
        End If
        Me.Enabled = True
        Exit Sub
ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
        Me.Enabled = True
    End Sub

    ''' <summary>
    ''' 単一行表示する
    ''' </summary>
    ''' <param name="Row"></param>
    Private Sub Disp1Line(ByRef Row As Integer)
        Dim wkBuf As String
        'CALCLIST Format:[1-2]TK[3]V[4]Q1
        If wkKEISANREC(Row).RecATR > 0 Then
            ' Tonnage, unit count and row airflow are joined with tabs and pasted into sheet
            ' columns 1 to 3 of the row. For an inactive row, two tabs write blanks into the same
            ' three cells.
            wkBuf = strform(wkKEISANREC(Row).DAT2, 3, 0) & vbTab & strform(wkKEISANREC(Row).DAT3, 1, 0) & vbTab & strform(wkKEISANREC(Row).DAT11, 6, 0)
        Else
            wkBuf = vbTab & vbTab
        End If
        ' Layout is suspended around the paste and resumed right after.
        spdTable.SuspendLayout()
        AppUtilForDotNet.setSPDClip(spdTable_Sheet1, Row - 1, 1, 1, 3, wkBuf)
        spdTable.ResumeLayout()
    End Sub


End Class
