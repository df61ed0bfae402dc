' Runs a calculation screen where each of up to KIKIMAX grid rows holds one equipment record, and
' the calculated and decided totals are kept for the room. Activate_Renamed copies the global room
' and equipment records into form fields, and KEISAN17 builds working copies (wkRoomRec,
' wkKEISANREC) from them. Cell edits and deletions change the working copies, then call Calc and
' redisplay. cmdOK converts the working copies back and writes them to the globals, while cancel
' leaves the globals untouched. FormLoad must run before activation because it sets
' FrmActivateFlag to 0, which lets Activate_Renamed load data once.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports FarPoint.Win

Partial Friend Class frmKankiNo17
	Inherits System.Windows.Forms.Form

	Private Const PrnPrtPos4 As Short = 4 '単位表示の文字間隔（名前どおり 4。他の画面は既定の 5）

	''' <summary>
	''' Removes the caption style while the window is being created, before the base handler
	''' finishes creation, so the form shows without a title bar.
	''' </summary>
	Protected Overrides Sub WndProc(ByRef m As Message)
		Const WM_CREATE As Integer = &H1
		Const WS_CAPTION As Integer = &HC00000
		Select Case m.Msg
			Case WM_CREATE
				Dim sLong As UInt32
				sLong = GetWindowLongW(Me.Handle, GWL_STYLE)
				SetWindowLongW(Me.Handle, GWL_STYLE, CInt(sLong And Not (WS_CAPTION)))
		End Select
		MyBase.WndProc(m)
	End Sub

	Private Sub frmKankiNo17_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize

		On Error GoTo ZZErrorHandler
		GBLDebugTrace.ZZStart("frmKankiNo17:Form_Resize")
		' Resize events can fire while the designer is still building controls, so layout is
		' skipped until initialization ends.
		If IsInitializing Then Exit Sub


		Call Resize_Renamed()

		Exit Sub
ZZErrorHandler: 
		GBLDebugTrace.TraceBack()


	End Sub

	''' <summary>
	''' Recomputes every active row's derived fields and the two room totals: MKi sums DAT11 and MKe
	''' sums DAT12. Each total is capped at 999999 after every addition. Rows with RecATR of zero or
	''' less are skipped.
	''' </summary>
	Private Sub Calc()

		Dim MKi As Integer
		Dim MKe As Integer
		Dim d As Double
		Dim I As Short

		MKi = 0 '総合換気量
		MKe = 0 '総合換気量
		With Ond

			For I = 1 To KIKIMAX
				If wkKEISANREC(I).RecATR > 0 Then
					With wkKEISANREC(I)

						'計算
						If Ond.DAT5 - Ond.DAT6 <= 0 Then '外皮建築物
							' When Ond.DAT5 does not exceed Ond.DAT6, the denominator below would
							' be zero or negative, so the row's value is forced to zero instead.
							.DAT4 = 0
						Else
							' Example: Ond.DAT5=40 and Ond.DAT6=30 give a denominator of
							' 10*1.2=12. With .DAT5=2, .DAT2=100, .DAT6=1 and .DAT7=1, the DAT3
							' term vanishes and d=200/12≈16.67 before DROUND and CInt.
							d = (.DAT5 * .DAT2 * .DAT6 + .DAT3 * (1 / .DAT7 - 1) * 3600) / ((Ond.DAT5 - Ond.DAT6) * 1.2)
							' Capping d before CInt keeps the conversion inside the Integer range,
							' where CInt would otherwise throw an overflow.
							If d > 99999.0# Then d = 99999.0#
							.DAT4 = CInt(DROUND(d, 1))
						End If
						If .DAT4 > 99999 Then .DAT4 = 99999
						'住戸 住戸全体換気量   = 機器運転換気量
						.DAT12 = .DAT4

						d = .DAT8 * .DAT5 * .DAT9 * ((273 + Ond.DAT6) / 273)
						.DAT10 = DROUND(d, 1)
						If .DAT10 > 999999 Then .DAT10 = 999999

						' DAT11 adds the two partial results, so its cap of 999999 matches the cap
						' on DAT10 and on the totals.
						.DAT11 = CInt(.DAT4 + .DAT10)
						If .DAT11 > 999999 Then .DAT11 = 999999

						MKi = MKi + .DAT11
						If MKi > 999999 Then MKi = 999999

						MKe = MKe + .DAT12
						If MKe > 999999 Then MKe = 999999

					End With
				End If
			Next 
		End With

		' Row index 4 is the totals row below the KIKIMAX equipment rows, and its columns 10 and
		' 11 sit under the DAT11 and DAT12 columns.
		With spdTable_Sheet1
			'【住宅用】
			.Cells(4, 10).Text = strform(MKi, 8, 0)

			'かっこ書き
			.Cells(4, 11).Text = strform(MKe, 8, 0)
		End With

		'住戸一般
		With wkRoomRec
			If (.VRM.Syubetu = 1) Or (.VRM.Syubetu = 3) Then
				'機器風量
				If (.VRM.EXKettei = 0) Or (.VRM.EXKeisan <> MKe) Then
					' A decided value is recomputed only when it is zero or when the calculated
					' total it came from has changed, so a decided value set elsewhere survives
					' recalculations that leave MKe unchanged.
					.VRM.EXKeisan = MKe
					.VRM.EXKettei = RoundExtention(.VRM.EXKeisan, 3)
				End If
				If .VRM.EXKettei > 999999 Then .VRM.EXKettei = 999999
			End If
			' Syubetu 1 maintains both totals, 3 only the EX pair and 2 only the SA pair. DispV
			' and cmdOK use the same split.
			If (.VRM.Syubetu = 1) Or (.VRM.Syubetu = 2) Then
				'総合換気量
				If (.VRM.SAKettei = 0) Or (.VRM.SAKeisan <> MKi) Then
					.VRM.SAKeisan = MKi
					.VRM.SAKettei = RoundExtention(.VRM.SAKeisan, 3)
				End If
				If .VRM.SAKettei > 999999 Then .VRM.SAKettei = 999999
			End If
		End With

	End Sub

	''' <summary>
	''' Redraws every equipment row, the two Ond inputs and the room totals from the working
	''' records.
	''' </summary>
	Private Sub Disp()

		Dim i As Integer

		For i = 1 To KIKIMAX
			Call Disp1Line(i)
		Next

		txtT(0).Text = strform(Ond.DAT5, 5, 1)
		txtT(1).Text = strform(Ond.DAT6, 5, 1)
		Call DispV()


	End Sub

	''' <summary>
	''' Builds one tab-separated line and pastes it from grid column 1. Field order DAT5, DAT2,
	''' DAT6, DAT3, DAT7, DAT4, DAT8, DAT9, DAT10, DAT11, DAT12 fixes the column mapping that
	''' EditTable relies on.
	''' </summary>
	Private Sub Disp1Line(ByRef Row As Integer)

		Dim i As Short
		Dim s As String

		With wkKEISANREC(Row)

			If wkKEISANREC(Row).RecATR > 0 Then
				s = strform(.DAT5, 5, 1) & vbTab & strform(.DAT2, 5, 0) & vbTab & strform(.DAT6, 5, 2) & vbTab & strform(.DAT3, 5, 0) & vbTab & strform(.DAT7, 6, 3) & vbTab & strform(.DAT4, 9, 0) & vbTab & strform(.DAT8, 5, 1) & vbTab & strform(.DAT9, 4, 2) & vbTab & strform(.DAT10, 9, 0) & vbTab & strform(.DAT11, 8, 0) & vbTab & strform(.DAT12, 8, 0)
			Else
				' An inactive row gets 13 tabs, so pasting it blanks the row's cells instead of
				' leaving stale values.
				s = vbTab
				For i = 1 To 12
					s = s & vbTab
				Next 
			End If

		End With

		spdTable.SuspendLayout()
		' Row is one-based in wkKEISANREC but zero-based in the sheet, hence Row - 1.
		setSPDClip(Me.spdTable_Sheet1, Row - 1, 1, 1, (spdTable_Sheet1.ColumnCount - 1), s)
		spdTable.ResumeLayout()

	End Sub

	Private Sub DispV()

		With wkRoomRec
			If (.VRM.Syubetu = 1) Or (.VRM.Syubetu = 3) Then
				lblV(0).Text = strform(.VRM.EXKeisan, 6, 0)
				txtV(0).Text = strform(.VRM.EXKettei, 6, 0)
			End If
			If (.VRM.Syubetu = 1) Or (.VRM.Syubetu = 2) Then
				lblV(1).Text = strform(.VRM.SAKeisan, 6, 0)
				txtV(1).Text = strform(.VRM.SAKettei, 6, 0)
			End If
		End With
	End Sub

	Private Sub cmdCANCEL_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCANCEL.Click

		GBLDebugTrace.ZZStart("frmKankiNo11:cmdCANCEL_Click")

		'画面クローズ
		frmKInpRoom.EndChildForm(False)

		Me.Close()

	End Sub

	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click

		Dim i As Short
		On Error GoTo ZZErrorHandler

		GBLDebugTrace.ZZStart("frmKankiNo11:cmdOK_Click")


		System.Windows.Forms.Application.DoEvents()


		'決定風量が【ゼロ】のときの救済
		If ((wkRoomRec.VRM.SAKettei = 0 Or wkRoomRec.VRM.EXKettei = 0) And wkRoomRec.VRM.Syubetu = 1) Or (wkRoomRec.VRM.SAKettei = 0 And wkRoomRec.VRM.Syubetu = 2) Or (wkRoomRec.VRM.EXKettei = 0 And wkRoomRec.VRM.Syubetu = 3) Then
			' The check above rejects closing when a decided total that this room type uses is
			' zero: both totals for type 1, SAKettei for 2 and EXKettei for 3.
			MsgBox("決定風量が【ゼロ】のため終了出来ません", MsgBoxStyle.Exclamation, "換気量計算")
			Exit Sub
		End If

		'応答計算用パラメータの適用
		Call TURNR(wkRoomRec, RoomRec_Renamed)
		' The working records are converted back first, so the globals below receive the converted
		' copies and not the raw working data.
		Call TURNKHO(wkKEISANREC, KEISANREC, Ond, rs)

		' Copies KIKIMAX + 1 entries, the same span Activate_Renamed reads, so the extra record
		' past the equipment rows survives the round trip.
		GBL_EditVentRoom = RoomRec_Renamed.Clone()
		For i = 1 To KIKIMAX + 1
			GBL_CLREC(i) = KEISANREC(i)
		Next 
		GBL_CLNUM = rs

		'画面クローズ
		frmKInpRoom.EndChildForm(True)

		Me.Close()

		Exit Sub
ZZErrorHandler: 
		GBLDebugTrace.TraceBack()


	End Sub

    Private Sub cmdDELETE_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDelete.Click
        On Error GoTo ErrorHandler
        GBLDebugTrace.ZZStart("frmKankiNo17:cmdDELETE_Click")

        Dim ANS As Short
        Dim PT As Short

        ' The form stays disabled while the confirmation box is open and is re-enabled on both the
        ' normal path and the error path.
        Me.Enabled = False

        ' ActiveRowIndex is zero-based and PT is one-based, so the totals row (index 4) becomes PT
        ' 5 and fails the KIKIMAX test.
        PT = spdTable_Sheet1.ActiveRowIndex + 1

        ' PT is one-based; row 5 is the total row, which cannot be deleted.
        If PT <= KIKIMAX Then
            ANS = MsgBox("No." & PT & " の機器を削除します。よろしいですか？", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, "換気量計算［コージェネレーションシステムの機器設置室］")
            ' 1 is the value MsgBox returns for OK, and the default button is Cancel.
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

	Sub Resize_Renamed()

		If IsInitializing Then Exit Sub
		Call ACV_Resize(Me)

	End Sub

	Sub Activate_Renamed()

		' FrmActivateFlag is set to 1 at the end, so later activations do not reload the globals
		' over unsaved edits.
		If FrmActivateFlag <> 0 Then Exit Sub

		On Error GoTo Activate_Renamed_Error

		GBLDebugTrace.ZZStart("frmKankiNo11:Activate")


		' KIKIMAX must be set before the copy loop and KEISAN17, because both size their loops
		' from it.
		KIKIMAX = 4

		RoomRec_Renamed = GBL_EditVentRoom.Clone()
		For i As Short = 1 To KIKIMAX + 1
			KEISANREC(i) = GBL_CLREC(i)
		Next 
		rs = GBL_CLNUM

		Call SetRoomInf(Me, RoomRec_Renamed)
		Call EnabledV2(Me, RoomRec_Renamed.VRM.Syubetu)

		Call KEISAN17()

		Call Resize_Renamed()
		'リサイズでばけるかも

		Application.DoEvents()

		Frame1.Visible = True
		frmACE.MDIEnabled = True

		Me.Activate()

		spdTable.Focus()

		FrmActivateFlag = 1

		Exit Sub

Activate_Renamed_Error: 

		GBLDebugTrace.TraceBack()

		' The MDI parent is re-enabled on failure too, so the application is not left locked.
		frmACE.MDIEnabled = True
		Exit Sub


	End Sub

	''' <summary>
	''' Col and Row are one-based grid positions. The cell text is read, rounded and clamped for its
	''' field, then stored, and the row and totals are recomputed.
	''' </summary>
	Public Sub EditTable(ByRef Col As Integer, ByRef Row As Integer)

		Dim edtval As Double

		edtval = ChgVal(spdTable_Sheet1.Cells(Row - 1, Col - 1).Text)
		' Negative and unparsable inputs become 0 before the per-column minimums below raise them.
		If edtval <= 0 Then edtval = 0


		' The rounding argument follows the decimals Disp1Line shows for the field: 1000 for
		' DAT7's three places, 100 for DAT6 and DAT9, and 10 for DAT5 and DAT8.
		Select Case Col
			Case 6
				edtval = DROUND(edtval, 1000)
			Case 4, 9
				edtval = DROUND(edtval, 100)
			Case 2, 8
				edtval = DROUND(edtval, 10)
			Case Else
				edtval = DROUND(edtval, 1)
		End Select

		' The first edit in an empty row activates it and counts it in KIKISU.
		If Not (wkKEISANREC(Row).RecATR > 0) Then
			KIKISU = KIKISU + 1
			wkKEISANREC(Row).RecATR = 1

			' The default DAT7 is nonzero, which keeps the 1/.DAT7 term in Calc finite. Case 6
			' likewise never stores less than 0.001.
			wkKEISANREC(Row).DAT6 = 0.03
			wkKEISANREC(Row).DAT7 = 0.916

			Call Disp1Line(Row)
		End If

		' Columns 7, 10, 11 and 12 hold computed fields and have no case here. FormLoad locks
		' those grid columns.
		Select Case Col
			Case 2 '室温
				If edtval > 999.9 Then edtval = 999.9
				wkKEISANREC(Row).DAT5 = edtval

			Case 3
				If edtval > 99999 Then edtval = 99999
				wkKEISANREC(Row).DAT2 = edtval

			Case 4
				If edtval > 9.99 Then edtval = 9.99
				If edtval < 0.01 Then edtval = 0.01
				wkKEISANREC(Row).DAT6 = edtval

			Case 5
				If edtval > 9999 Then edtval = 9999
				If edtval < 1 Then edtval = 1
				wkKEISANREC(Row).DAT3 = edtval

			Case 6
				If edtval > 9.999 Then edtval = 9.999
				If edtval < 0.001 Then edtval = 0.001
				wkKEISANREC(Row).DAT7 = edtval

			Case 8
				If edtval > 999.9 Then edtval = 999.9
				If edtval < 0.1 Then edtval = 0.1
				wkKEISANREC(Row).DAT8 = edtval

			Case 9
				If edtval > 9.99 Then edtval = 9.99
				If edtval < 0.01 Then edtval = 0.01
				wkKEISANREC(Row).DAT9 = edtval

		End Select

		' Calc can change every row's contribution to the totals, but only the edited row is
		' redrawn here, plus the totals through DispV.
		Call Calc()
		Call Disp1Line(Row)
		Call DispV()

	End Sub

	''' <summary>
	''' Builds wkRoomRec and wkKEISANREC from the loaded records, with the working array cleared to
	''' KIKIMAX first. SetDataKeh fills Ond, rs and KIKISU, then Calc and Disp show the result with
	''' the first input cell active.
	''' </summary>
	Private Sub KEISAN17()

		Call SETDATR(RoomRec_Renamed, wkRoomRec)
		Call Init_VCL_DATA(wkKEISANREC, KIKIMAX)
		Call SetDataKeh(KEISANREC, wkKEISANREC, Ond, rs, KIKISU)

		Call Calc()

		Call Disp()
		Me.spdTable_Sheet1.SetActiveCell(0, 1)

	End Sub

	Sub FormLoad()
		Dim i As Short
		Dim j As Short

		On Error GoTo ZZErrorHandler

		GBLDebugTrace.ZZStart("frmKankiNo11:Form_Load")


		'■追加
		Call mInitCtrlArray()
		' PVTDPIResize ensures DPI scaling is applied only once, even if FormLoad runs again.
		If (PVTDPIResize = False) Then
			AllResizeByDPI(Me, False)
			PVTDPIResize = True
		End If

		'換気室のイニシャル
		RoomRec_Renamed.Initialize()
		wkRoomRec.Initialize()

		FrmActivateFlag = 0

		Me.Frame1.Visible = False

		' Unit labels are drawn into bitmaps kept in PVT_bmp. Only the Graphics objects and the
		' font are disposed, and the bitmaps stay alive.
		Dim grap(5) As System.Drawing.Graphics
		Dim unitFont As New Font("ＭＳ Ｐ明朝", 11)
		For j = 0 To 3
			PVT_bmp(j) = New System.Drawing.Bitmap(picUNIT(j).Width, picUNIT(j).Height)
			grap(j) = System.Drawing.Graphics.FromImage(PVT_bmp(j))
			Call SmartPrint("m^3@/h", picUNIT(j), grap(j), unitFont, PrnPrtPos4)
		Next j
		PVT_bmp(5) = New System.Drawing.Bitmap(picUNIT(5).Width, picUNIT(5).Height)
		grap(5) = System.Drawing.Graphics.FromImage(PVT_bmp(5))
		Call SmartPrint("[m^3@(N)/h]", picUNIT(5), grap(5), unitFont, PrnPrtPos4)

		PVT_bmp(4) = New System.Drawing.Bitmap(picUNIT(4).Width, picUNIT(4).Height)
		grap(4) = System.Drawing.Graphics.FromImage(PVT_bmp(4))
		Call SmartPrint("[kJ/m^3@(N)]", picUNIT(4), grap(4), unitFont, PrnPrtPos4)
		unitFont.Dispose()

		For i = 0 To 5
			picUNIT(i).BorderStyle = BorderStyle.None
			grap(i).Dispose()
			picUNIT(i).Invalidate()
		Next i

		With Me.spdTable_Sheet1
			'グレー
			.Cells(0, 0, 3, 0).BackColor = System.Drawing.SystemColors.Control '室名称
			.Cells(0, 6, 3, 6).BackColor = System.Drawing.ColorTranslator.FromOle(&H80FFFF) '機器B回転数
			.Cells(0, 9, 3, 11).BackColor = System.Drawing.ColorTranslator.FromOle(&H80FFFF) '機器の種類、型番、機器名称
			.Cells(4, 0, 4, 11).BackColor = System.Drawing.SystemColors.Control


			.Cells(4, 10, 4, 11).BackColor = System.Drawing.ColorTranslator.FromOle(&H80FFFF) '結果は編集不能
		End With

		Call setSPDDefaultCursor(spdTable)
		Call setSPDDefaultCursor(vaSpread1)
		' Grid columns 6, 9, 10 and 11 hold the computed DAT4, DAT10, DAT11 and DAT12, and are
		' shaded to match.
		Call setSPDInpStructLock(Me.spdTable_Sheet1, 6)
		Call setSPDInpStructLock(Me.spdTable_Sheet1, 9)
		Call setSPDInpStructLock(Me.spdTable_Sheet1, 10)
		Call setSPDInpStructLock(Me.spdTable_Sheet1, 11)
		Call setSPDInpStructLock(Me.spdTable_Sheet1, 0) '構造体番号

		' The whole totals row is locked, so EditTable is never called for it.
		Me.spdTable_Sheet1.Cells(4, 0, 4, (Me.spdTable_Sheet1.ColumnCount - 1)).Locked = True '●●●●Span 

		Call setSPDInputMap(spdTable)

		Call spdSub.setSPDInputMapLRKey(spdTable)

		Call spdInitFor5_0J(Me, Me.Name)

		With vaSpread1_Sheet1.ColumnHeader.Rows(0)
			.VisualStyles = FarPoint.Win.VisualStyles.Off
			.BackColor = System.Drawing.SystemColors.Control
			.Border = New FarPoint.Win.LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, True)
		End With


		Exit Sub '-----------------------------------

		'************************
ZZErrorHandler: 
		GBLDebugTrace.TraceBack()

	End Sub

	''' <summary>
	''' Clears the grid's cells and data on close, so no row content remains in the sheet.
	''' </summary>
	Private Sub frmKankiNo17_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

		Call Me.spdTable.SuspendLayout()
		Call Me.spdTable_Sheet1.ClearRange(0, 0, Me.spdTable_Sheet1.RowCount, Me.spdTable_Sheet1.ColumnCount, True)
	End Sub
End Class
