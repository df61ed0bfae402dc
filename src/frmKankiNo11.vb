' Backs a borderless dialog that edits up to four equipment rows and works out ventilation volumes
' for a room. Activate_Renamed copies the global room and row records into module copies, and
' KEISAN11 turns these into working copies. EditTable, Calc and the Disp routines then change the
' working copies and redraw the grid. OK writes the working copies back to the globals; Cancel
' discards them. FormLoad must run first, because it clears FrmActivateFlag so that the next
' activation loads data.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Partial Friend Class frmKankiNo11
    Inherits System.Windows.Forms.Form

	Public WithEvents _lblKNo11_2 As System.Windows.Forms.Label
	Public WithEvents _lblKNo11_3 As System.Windows.Forms.Label
    Public WithEvents Command1 As System.Windows.Forms.Button

    Protected Overrides Sub WndProc(ByRef m As Message)
        Const WM_CREATE As Integer = &H1
        Const GWL_STYLE As Integer = -16
        Const WS_CAPTION As ULong = &HC00000UL
        ' Clearing the WS_CAPTION bits during WM_CREATE takes effect before the window is first
        ' drawn; the base handler still runs afterwards for every message.
        If m.Msg = WM_CREATE Then
            'Remove the caption bar when the window is created
            Dim flag As UInteger = CUInt(GetWindowLongW(Me.Handle, GWL_STYLE))
            SetWindowLongW(Me.Handle, GWL_STYLE, CInt(flag And (Not WS_CAPTION)))
        End If
        MyBase.WndProc(m)
    End Sub

	Private Sub frmKankiNo11_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize
		On Error GoTo ERR
		
		GBLDebugTrace.ZZStart("frmKankiNo11:Form_Resize")
		
		' Resize can fire while the designer is still building the controls, so layout is skipped
		' until they exist.
		If Me.IsInitializing Then
			Exit Sub
		End If

		Resize_Renamed()

		Exit Sub
		
ERR: 
		
		GBLDebugTrace.TraceBack()
	End Sub

	''' <summary>
	''' Only rows with RecATR &gt; 0 are computed. Each result is clamped so that it fits the grid's
	''' fixed-width format.
	''' </summary>
	Private Sub Calc()
		
        Dim i As Short
		
        Dim HS_CMAX, HE_CMAX As Integer
        Dim Kettei As Integer
		
        HS_CMAX = 0 : HE_CMAX = 0
        For i = 1 To KIKIMAX
            If wkKEISANREC(i).RecATR > 0 Then

                ' A difference of zero or less between Ond.DAT5 and Ond.DAT6 would divide by zero
                ' or give a negative volume, so DAT7 is forced to 0 instead.
                If (Ond.DAT5 - Ond.DAT6) <= 0 Then
                    wkKEISANREC(i).DAT7 = 0

                Else
                    wkKEISANREC(i).DAT7 = DROUND(0.06 * (wkKEISANREC(i).DAT5 * W_to_kW(wkKEISANREC(i).DAT3) + wkKEISANREC(i).DAT6 * W_to_kW(wkKEISANREC(i).DAT4)) / (Ond.DAT5 - Ond.DAT6) * 860, 10)

                End If

                If wkKEISANREC(i).DAT7 > 9999.9 Then
                    wkKEISANREC(i).DAT7 = 9999.9
                End If
                ' DAT12 has to be computed before DAT11, because DAT11 uses it. Example before
                ' rounding: DAT7=10, DAT8=20, DAT9=0 gives 60*(10+1.05*20)=1860.
                wkKEISANREC(i).DAT12 = DROUND(60 * (wkKEISANREC(i).DAT7 + 1.05 * (wkKEISANREC(i).DAT8 + wkKEISANREC(i).DAT9)), 1)
                If wkKEISANREC(i).DAT12 > 999999 Then
                    wkKEISANREC(i).DAT12 = 999999
                End If
                ' Continuing the example with DAT10=1: 3600*1+0.95*1860 = 5367.
                wkKEISANREC(i).DAT11 = DROUND(3600 * wkKEISANREC(i).DAT10 + 0.95 * wkKEISANREC(i).DAT12, 1)
                If wkKEISANREC(i).DAT11 > 999999 Then
                    wkKEISANREC(i).DAT11 = 999999
                End If


                ' The running totals are capped after each addition, so a sum never goes past
                ' 999999 even with four large rows.
                HS_CMAX = HS_CMAX + wkKEISANREC(i).DAT11
                If HS_CMAX > 999999 Then
                    HS_CMAX = 999999
                End If


                HE_CMAX = HE_CMAX + wkKEISANREC(i).DAT12
                If HE_CMAX > 999999 Then
                    HE_CMAX = 999999
                End If

            End If
        Next i

		' Row index 4 is the locked total row. Sheet columns 14 and 15 hold the DAT11 and DAT12
		' totals.
		spdTable_Sheet1.Cells(4, 14).Text = Strf_.strform(HS_CMAX, 8, 0)
		spdTable_Sheet1.Cells(4, 15).Text = Strf_.strform(HE_CMAX, 8, 0)
		
		' Syubetu 1 or 3 enables the exhaust side (EX), and 1 or 2 enables the supply side (SA).
		' The exhaust side takes the DAT12 total, and the supply side takes the DAT11 total.
		If (wkRoomRec.VRM.Syubetu = 1) Or (wkRoomRec.VRM.Syubetu = 3) Then 

			' The decided value is only re-derived when it is still zero or the computed total has
			' changed. This keeps a value the user typed into txtV as long as the rows give the
			' same total.
			If (wkRoomRec.VRM.EXKettei = 0) Or (wkRoomRec.VRM.EXKeisan <> HE_CMAX) Then 
				wkRoomRec.VRM.EXKeisan = HE_CMAX
				Kettei = RoundExtention(wkRoomRec.VRM.EXKeisan, 3)
				wkRoomRec.VRM.EXKettei = Kettei
			End If 
			
			If wkRoomRec.VRM.EXKettei > 999999 Then
				wkRoomRec.VRM.EXKettei = 999999
			End If
			
		End If
		If (wkRoomRec.VRM.Syubetu = 1) Or (wkRoomRec.VRM.Syubetu = 2) Then 
			
			If (wkRoomRec.VRM.SAKettei = 0) Or (wkRoomRec.VRM.SAKeisan <> HS_CMAX) Then 
				wkRoomRec.VRM.SAKeisan = HS_CMAX
				Kettei = RoundExtention(wkRoomRec.VRM.SAKeisan, 3)
				wkRoomRec.VRM.SAKettei = Kettei
			End If

			If wkRoomRec.VRM.SAKettei > 999999 Then
				wkRoomRec.VRM.SAKettei = 999999
			End If
			
		End If
		
	End Sub
	
	''' <summary>
	''' Redraws every row, then the Ond values and the decided volumes. Call it after any change
	''' that can touch more than one row.
	''' </summary>
	Private Sub Disp()
        Dim i As Integer
        For i = 1 To KIKIMAX
            Call Disp1Line(i)
        Next i
		txtt(0).Text = Strf_.strform(Ond.DAT5, 5, 1)
		txtt(1).Text = Strf_.strform(Ond.DAT6, 5, 1)
        Call DispV()
    End Sub

    ''' <summary>
    ''' Row is one-based and maps to sheet row Row-1. Fields go in from sheet column 1; a double tab
    ''' leaves a cell blank.
    ''' </summary>
    Private Sub Disp1Line(ByRef Row As Integer)
        Dim lin As String
        Dim i As Short

        If wkKEISANREC(Row).RecATR > 0 Then
            lin = Strf_.strform(wkKEISANREC(Row).DAT5, 5, 1) & vbTab
            lin = lin & Strf_.strform(wkKEISANREC(Row).DAT6, 5, 1) & vbTab
            lin = lin & Strf_.strform(W_to_kW(wkKEISANREC(Row).DAT3), 5, 3) & vbTab & vbTab
            lin = lin & Strf_.strform(W_to_kW(wkKEISANREC(Row).DAT4), 5, 3) & vbTab & vbTab
            lin = lin & Strf_.strform(wkKEISANREC(Row).DAT7, 6, 1) & vbTab
            lin = lin & Strf_.strform(wkKEISANREC(Row).DAT8, 4, 0) & vbTab & vbTab
            lin = lin & Strf_.strform(wkKEISANREC(Row).DAT9, 4, 0) & vbTab & vbTab
            lin = lin & Strf_.strform(wkKEISANREC(Row).DAT10, 3, 0) & vbTab & vbTab
            lin = lin & Strf_.strform(wkKEISANREC(Row).DAT11, 8, 0) & vbTab
            lin = lin & Strf_.strform(wkKEISANREC(Row).DAT12, 8, 0)

        Else
            ' An unused row becomes fourteen tabs. That gives fifteen empty fields, which blank
            ' sheet columns 1 to 15.
            lin = vbTab
            For i = 1 To 13
                lin = lin & vbTab
            Next
        End If

        Call spdTable.SuspendLayout()
        Call setSPDClip(spdTable_Sheet1, Row - 1, 1, 1, spdTable_Sheet1.ColumnCount - 1, lin)
        Call spdTable.ResumeLayout()
    End Sub
	
	Private Sub DispV()
		
		If (wkRoomRec.VRM.Syubetu = 1) Or (wkRoomRec.VRM.Syubetu = 3) Then 
			lblV(0).Text = Strf_.strform(wkRoomRec.VRM.EXKeisan, 6, 0)
			txtV(0).Text = Strf_.strform(wkRoomRec.VRM.EXKettei, 6, 0)
		End If
		If (wkRoomRec.VRM.Syubetu = 1) Or (wkRoomRec.VRM.Syubetu = 2) Then 
			lblV(1).Text = Strf_.strform(wkRoomRec.VRM.SAKeisan, 6, 0)
			txtV(1).Text = Strf_.strform(wkRoomRec.VRM.SAKettei, 6, 0)
        End If
    End Sub

	''' <summary>
	''' Closes without writing the working copies back. The parent gets False, so the globals stay
	''' as they were.
	''' </summary>
	Private Sub cmdCANCEL_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCANCEL.Click
		
		GBLDebugTrace.ZZStart("frmKankiNo11:cmdCANCEL_Click")
		
		frmKInpRoom.EndChildForm(False)
        Me.Close()
		
	End Sub
	
	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
		On Error GoTo ERR
		
        Dim ii As Short
		GBLDebugTrace.ZZStart("frmKankiNo11:cmdOK_Click")
		'------------------------------
		Application.DoEvents()
		' And binds tighter than Or, so this reads as three cases. Type 1 needs both decided
		' volumes to be non-zero; type 2 needs only supply, and type 3 needs only exhaust.
		If ((wkRoomRec.VRM.SAKettei = 0) Or (wkRoomRec.VRM.EXKettei = 0)) And (wkRoomRec.VRM.Syubetu = 1) Or (wkRoomRec.VRM.SAKettei = 0) And (wkRoomRec.VRM.Syubetu = 2) Or (wkRoomRec.VRM.EXKettei = 0) And (wkRoomRec.VRM.Syubetu = 3) Then
            MsgBox("決定風量が【ゼロ】のため終了出来ません", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "換気量計算")
            Exit Sub
        End If
		'------------------------------

        Call TURNR(wkRoomRec, RoomRec_Renamed)
        ' The working records are packed back into RoomRec_Renamed and KEISANREC before the
        ' globals are overwritten. The loop then copies KIKIMAX+1 entries, including the slot
        ' after the last row.
        Call TURNKHO(wkKEISANREC, KEISANREC, Ond, rs)

        gblACVind.GBL_EditVentRoom = RoomRec_Renamed.Clone
        For ii = 1 To KIKIMAX + 1
            gblACVind.GBL_CLREC(ii) = KEISANREC(ii)
        Next ii
        gblACVind.GBL_CLNUM = rs

        Call frmKInpRoom.EndChildForm(True)
        Me.Close()

		
		Exit Sub
		
ERR: 
		
		GBLDebugTrace.TraceBack()
	End Sub
	
    Private Sub cmdDELETE_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDelete.Click
        On Error GoTo ERR
        GBLDebugTrace.ZZStart("frmKankiNo11:cmdDELETE_Click")

        Dim ANS As Short
        Dim PT As Short

        ' The form is disabled while the prompt is open, and it is enabled again on both the
        ' normal path and the error path.
        Me.Enabled = False

        PT = spdTable_Sheet1.ActiveRowIndex + 1

        ' PT is one-based; row 5 is the total row, which cannot be deleted.
        If PT <= KIKIMAX Then
            ANS = MsgBox("No." & PT & " のガスタービンを削除します。よろしいですか？", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, "換気量計算［発電機室（ガスタービン）］")
            ' A result of 1 is OK. Cancel, the default button, leaves the rows unchanged.
            If ANS = 1 Then
                ' Deleting a row can move the rows below it, so every row is recalculated and
                ' redrawn, not just one.
                Call KIKIDEL(PT, wkKEISANREC, KIKISU, KIKIMAX)
                Call Calc()      '再計算
                Call Disp()        '再表示
            End If
        End If

        Me.Enabled = True

        Exit Sub
ERR:
        GBLDebugTrace.TraceBack()
        Me.Enabled = True

    End Sub
	
	Public Sub Resize_Renamed()
        If Me.IsInitializing Then Exit Sub
        Call ACV_Resize(Me)
    End Sub
	
	Public Sub Activate_Renamed()
        Dim ii As Short
		
		' FrmActivateFlag makes the loading run only on the first activation after FormLoad. Later
		' activations keep the user's edits.
		If FrmActivateFlag = 0 Then 
			
			On Error GoTo Err
			
			GBLDebugTrace.ZZStart("frmKankiNo11:Activate")
			
            ' KIKIMAX must be set before the copy loop and KEISAN11, because both of them size
            ' their work by it.
            KIKIMAX = 4

            RoomRec_Renamed = gblACVind.GBL_EditVentRoom.Clone
            For ii = 1 To KIKIMAX + 1
                KEISANREC(ii) = gblACVind.GBL_CLREC(ii)
            Next ii
            rs = gblACVind.GBL_CLNUM

            Call SetRoomInf(Me, RoomRec_Renamed)
            Call EnabledV2(Me, RoomRec_Renamed.VRM.Syubetu)

            Call KEISAN11()

            Call Resize_Renamed()
            Application.DoEvents()
			
            Frame1.Visible = True
            frmACE.MDIEnabled = True
            Me.Activate()
			
            spdTable.Focus() 'ここでフォーカスセット
			FrmActivateFlag = 1
        End If
		Exit Sub
Err: 
		GBLDebugTrace.TraceBack()
        ' MDI input is turned back on after an error as well, so the main window does not stay
        ' locked.
        frmACE.MDIEnabled = True 
	End Sub
	
	''' <summary>
	''' Col and Row are one-based; the cell read is at Row-1, Col-1. Negative input becomes 0.
	''' Columns 4 and 6 are rounded with factor 1000, columns 2 and 3 with 10, and the others with
	''' 1.
	''' </summary>
	Public Sub EditTable(ByRef Col As Integer, ByRef Row As Integer)
        Dim buff As String
		Dim val As Double
        buff = spdTable_Sheet1.Cells(Row - 1, Col - 1).Text
		val = CDbl(Strf_.ChgVal(buff))
		
		If val <= 0 Then val = 0
        Select Case Col
            Case 4, 6
                val = DROUND(val, 1000)
            Case 2, 3
                val = DROUND(val, 10)
            Case Else
                val = DROUND(val, 1)
        End Select

        ' Typing into an unused row switches it on and adds one to KIKISU. It also sets DAT4 to 1,
        ' so the row has a valid default before the edited field is stored.
        If wkKEISANREC(Row).RecATR <= 0 Then
            KIKISU = KIKISU + 1
            wkKEISANREC(Row).RecATR = 1
            wkKEISANREC(Row).DAT4 = 1
            Call Disp1Line(Row)
        End If
        Select Case Col
            Case 2
                If val > 999.9 Then val = 999.9
                wkKEISANREC(Row).DAT5 = val

            Case 3
                If val > 999.9 Then val = 999.9
                wkKEISANREC(Row).DAT6 = val

            ' Columns 4 and 6 are entered in kW and capped at 9.999. They are stored as whole
            ' watts in DAT3 and DAT4.
            Case 4
                If val > 9.999 Then val = 9.999
                val = kW_to_W(val)
                wkKEISANREC(Row).DAT3 = CInt(val)
            Case 6
                If val > 9.999 Then val = 9.999
                val = kW_to_W(val)
                wkKEISANREC(Row).DAT4 = CInt(val)
            Case 9
                wkKEISANREC(Row).DAT8 = val
            Case 11
                wkKEISANREC(Row).DAT9 = val
            Case 13
                wkKEISANREC(Row).DAT10 = val
        End Select
        ' Other columns, such as the computed column 8, store nothing, but the totals and decided
        ' volumes are still refreshed.
        Call Calc()
        Call Disp1Line(Row)
        Call DispV()
	End Sub
	
	
	''' <summary>
	''' The order matters here: the room is copied into wkRoomRec, the working rows are cleared, and
	''' only then is SetDataKeh called to fill them from KEISANREC and set Ond, rs and KIKISU. Calc
	''' needs all of these.
	''' </summary>
	Private Sub KEISAN11()
		
        Call SETDATR(RoomRec_Renamed, wkRoomRec)
        Call Init_VCL_DATA(wkKEISANREC, KIKIMAX)
        Call SetDataKeh(KEISANREC, wkKEISANREC, Ond, rs, KIKISU)

        Call Calc()
        Call Disp()

        spdTable_Sheet1.SetActiveCell(0, 1)

    End Sub
	
	Sub FormLoad()
		
        On Error GoTo ERR
		
        Dim i As Short
        Dim grp As System.Drawing.Graphics()

		GBLDebugTrace.ZZStart("frmKankiNo11:Form_Load")

        mInitCtrlArray()

        ' PVTDPIResize makes the DPI scaling run only once, even if FormLoad runs again.
        If PVTDPIResize = False Then
            Call AllResizeByDPI(Me, False)
            PVTDPIResize = True
        End If


		RoomRec_Renamed.Initialize()
		wkRoomRec.Initialize()
		' Clearing the flag makes the next Activate_Renamed reload the data. Frame1 stays hidden
		' until that happens.
		FrmActivateFlag = 0
		Frame1.Visible = False
		
        'ピクチャー作成

        ReDim grp(7)

        Dim unitFont As New Font("ＭＳ Ｐ明朝", 11)
        ' Unit captions are drawn into off-screen bitmaps: indices 0 to 3 per hour, 4 to 6 per
        ' minute and 7 per second. Each Graphics object is disposed once its caption is drawn.
        For i = 0 To 3
            PVT_bmp(i) = New Bitmap(picUNIT(i).Width, picUNIT(i).Height)
            grp(i) = Graphics.FromImage(PVT_bmp(i))
            SmartPrint(("m^3@/h"), picUNIT(i), grp(i), unitFont, 5)
        Next i

        For i = 4 To 6
            PVT_bmp(i) = New Bitmap(picUNIT(i).Width, picUNIT(i).Height)
            grp(i) = Graphics.FromImage(PVT_bmp(i))
            SmartPrint(("[m^3@/min]"), picUNIT(i), grp(i), unitFont, 5)
        Next i

        PVT_bmp(7) = New Bitmap(picUNIT(7).Width, picUNIT(7).Height)
        grp(7) = Graphics.FromImage(PVT_bmp(7))
        SmartPrint(("[m^3@/s]"), picUNIT(7), grp(7), unitFont, 5)

        For i = 0 To 7
            picUNIT(i).BorderStyle = BorderStyle.None
            grp(i).Dispose()
            picUNIT(i).Invalidate()
        Next i
        unitFont.Dispose()


        ' Shading marks the read-only cells: the row headers, computed column 7, the total columns
        ' 14 and 15, and the total row 4.
        spdTable_Sheet1.Cells(0, 0, 3, 0).BackColor = System.Drawing.SystemColors.Control
        spdTable_Sheet1.Cells(0, 7, 3, 7).BackColor = System.Drawing.ColorTranslator.FromOle(&H80FFFF)
        spdTable_Sheet1.Cells(0, 14, 3, 15).BackColor = System.Drawing.ColorTranslator.FromOle(&H80FFFF)
        spdTable_Sheet1.Cells(4, 0, 4, 13).BackColor = System.Drawing.SystemColors.Control
        spdTable_Sheet1.Cells(4, 14, 4, 15).BackColor = System.Drawing.ColorTranslator.FromOle(&H80FFFF)

		frmKRq1.gblsExecActivated = False
		frmKRq1.FormLoad()
		frmKRq1.Hide()
		
		frmKRq2.gblsExecActivated = False
		frmKRq2.FormLoad()
		frmKRq2.Hide()
		
		frmKRQE.FormLoad()
		frmKRQE.Hide()
		
		frmKRQG.gblsExecActivated = False
		frmKRQG.FormLoad()
		frmKRQG.Hide()
		
		frmKRQc.FormLoad()
		frmKRQc.Hide()

        Call setSPDDefaultCursor(spdTable)
        Call setSPDDefaultCursor(vaSpread1)

        ' Columns 0, 7, 14 and 15 are locked for input, and so is the whole total row. This keeps
        ' computed values out of EditTable.
        Call setSPDInpStructLock(spdTable_Sheet1, 7)
        Call setSPDInpStructLock(spdTable_Sheet1, 14)
        Call setSPDInpStructLock(spdTable_Sheet1, 15)
        Call setSPDInpStructLock(spdTable_Sheet1, 0)
        spdTable_Sheet1.Cells(4, 0, 4, 15).Locked = True

        Call setSPDInputMap(spdTable)
        Call setSPDInputMapLRKey(spdTable)
        PVTCellMove = True


        'ＤＰＩ対応フォーム
        Call spdInitFor5_0J(Me, Me.Name)

		
		Exit Sub
		
ERR:
		
		GBLDebugTrace.TraceBack()
	End Sub
	
    'spdTable の列 (ロードでロックする列): 0 行見出し, 14 HS_CMAX, 15 HE_CMAX
    Private Const SC_ROOM As Short = 0
    Private Const SC_HS As Short = 14
    Private Const SC_HE As Short = 15
    'txtV の Index: 0 排気, 1 給気
    Private Enum enmPoint
        Out = 0
        Room = 1
    End Enum
    '2022-10-17 UIChanged対応　一時的にスプレッドリセットのため、実装
    Public Event UIChanged As EventHandler
    ''' <summary>
    ''' The UIChanged handler locks columns 14, 15 and 0 again after a UI reset, using the constants
    ''' above.
    ''' </summary>
    Private Sub frmKankiNo11_UIChangedEvent(sender As Object, e As EventArgs) Handles Me.UIChanged
        Call setSPDInpStructLock(spdTable_Sheet1, SC_HS)
        Call setSPDInpStructLock(spdTable_Sheet1, SC_HE)
        Call setSPDInpStructLock(spdTable_Sheet1, SC_ROOM)

    End Sub

End Class
