' Sets up the frmMSDU form and handles its layout and user input. FormLoad resets the shared
' ROOMDATA, ROOMZONE and SDUDATA records, draws unit labels into bitmaps that the Paint handlers
' copy onto their picture boxes, and configures the spreadsheets. Resize_Renamed fits the tab
' control, panel 7 and the buttons into the MDI client area. A tab switch can recalculate through
' getACUBasicCond, recalcACU and CalAirCond before DispRefresh redraws the chosen page using a
' bit-flag key. Text box Leave handlers round the typed value, store it in SDUDATA.Capacity,
' derive dependent figures and call EDTACU1, and pressing Enter reuses those Leave handlers.
Option Strict Off
Option Explicit On 
Imports FarPoint.Win.Spread.CellType

Partial Friend Class frmMSDU
	Inherits System.Windows.Forms.Form

	'air5g - ROOMDATAの集約

	'空調機用ゾーンゾーニングデータをCopy
	'air5g - end

	'SDU計算用 中間データ（空調負荷）
	'計算用（機器表ホームポジション用）

	'SDU
	' add 07/09/13  /////////////////////////////////////////
	'///////////////////////////////////////////////////////

	'2016/10/03 CHANGE (DESIGN) S --------------------------------
	'2016/10/03 CHANGE (DESIGN) E --------------------------------

	Public Sub FormLoad()
		' Any failure jumps to ERR_P, which logs a traceback and re-enables both this form and the
		' MDI parent.
		On Error GoTo ERR_P
		GBLDebugTrace.ZZStart("frmMSDU:Form_Load")

		' Called before any element of picUNIT or pnlMACU is used further down.
		mInitCtrlArray()

		'空調機用室データをセット
		ROOMDATA.Initialize()
		' ROOMDATA, ROOMZONE and SDUDATA are reset on every load, so no values from an earlier
		' session survive.
		ROOMZONE.Initialize()
		SDUDATA.Initialize()

		' Resize_Renamed and tabMACU_SelectedIndexChanged use getTabIndex on this manager to turn
		' tabMACU.SelectedIndex into a page index; a result of -1 is treated as no page.
		_tabPageManager = New AppUtilForDotNet.TabPageManager(Me.tabMACU)


		' While this flag is not 1, the Leave handlers and the tab change handler return without
		' doing anything.
		FrmActivateFlag = 0

		frmACE.Enabled_NO_OVERWRITE()

		SenzSDrawFlag = False
		SenzMDrawFlag = False

		tabMACU.Visible = False

		' The current GBL_KEITOU is stored here before EnabledCTL below sets its Compact field to
		' 0.
		PVT_KeitouBk = gblAce.GBL_KEITOU

		'SDU
		' add 07/09/08 ///////////////////////////////////////////////////////
		ReDim PVT_bmp(11)
		' Both arrays have slots 0 to 11, but only slot 0 and slots 5 to 11 are filled. Slots 1 to
		' 4 stay Nothing, and picUNIT_Paint skips them.
		Dim G(11) As System.Drawing.Graphics

		'取り込みのために、すべてのイメージを作成する。
		PVT_bmp(0) = New System.Drawing.Bitmap(picUNIT(0).Width, picUNIT(0).Height)
		G(0) = System.Drawing.Graphics.FromImage(PVT_bmp(0))

		' Each bitmap takes the size its picture box has at load time. A later resize of the box
		' does not resize its bitmap.
		For i As Short = 5 To 11
			PVT_bmp(i) = New System.Drawing.Bitmap(picUNIT(i).Width, picUNIT(i).Height)
			G(i) = System.Drawing.Graphics.FromImage(PVT_bmp(i))
		Next

		' SmartPrint draws the unit text into the bitmap through G. Slot 6 gets the label without
		' brackets; every other slot gets the bracketed form.
		SmartPrint_.SmartPrint("[m^3@/h]", picUNIT(0), G(0), New System.Drawing.Font("ＭＳ Ｐゴシック", 11), 5)
		SmartPrint_.SmartPrint("[m^3@/h]", picUNIT(5), G(5), New System.Drawing.Font("ＭＳ Ｐゴシック", 11), 5)
		SmartPrint_.SmartPrint("m^3@/h", picUNIT(6), G(6), New System.Drawing.Font("ＭＳ Ｐゴシック", 11), 5)
		picUNIT(6).BringToFront()

		For i As Short = 7 To 11
			SmartPrint_.SmartPrint("[m^3@/h]", picUNIT(i), G(i), New System.Drawing.Font("ＭＳ Ｐゴシック", 11), 5)
			picUNIT(i).BringToFront()
		Next

		' Borders are removed so only the drawn text shows.
		picUNIT(0).BorderStyle = System.Windows.Forms.BorderStyle.None
		For i As Short = 5 To 11
			picUNIT(i).BorderStyle = System.Windows.Forms.BorderStyle.None
		Next

		' Each Graphics object is disposed once drawing is done. Invalidate then makes the Paint
		' handler copy the finished bitmap onto the control.
		G(0).Dispose()
		picUNIT(0).Invalidate()

		For i As Short = 5 To 11
			G(i).Dispose()
			picUNIT(i).Invalidate()
		Next

		'//設計図作成用 イメージの作成//
		PVT_bmpGaiki = New System.Drawing.Bitmap(picSDUGaiki.Width, picSDUGaiki.Height)
		' picSDUGaiki follows the same pattern of drawing into a bitmap and then painting it, with
		' its own unit text.
		Dim GraphicsGaiki As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(PVT_bmpGaiki)

		SmartPrint_.SmartPrint("m^3@/(h・人)", picSDUGaiki, GraphicsGaiki, New System.Drawing.Font("ＭＳ Ｐゴシック", 11), 5)
		picSDUGaiki.BringToFront()
		picSDUGaiki.BorderStyle = System.Windows.Forms.BorderStyle.None
		GraphicsGaiki.Dispose()
		picSDUGaiki.Invalidate()


		' picSDUKanki follows the same pattern, and picSDUKanki_Paint copies this bitmap.
		PVT_bmpKanki = New System.Drawing.Bitmap(picSDUKanki.Width, picSDUKanki.Height)
		Dim GraphicsKanki As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(PVT_bmpKanki)

		SmartPrint_.SmartPrint("m^3@/h", picSDUKanki, GraphicsKanki, New System.Drawing.Font("ＭＳ Ｐゴシック", 11), 5)
		picSDUKanki.BringToFront()
		picSDUKanki.BorderStyle = System.Windows.Forms.BorderStyle.None
		GraphicsKanki.Dispose()
		picSDUKanki.Invalidate()
		'////////////////////////////////////////////////////////////////
		'形名、名称

		stbHeading.Items.Item(1).Text = gblAce.GBL_KEITOU.Kigou
		stbHeading.Items.Item(3).Text = gblAce.GBL_KEITOU.Meisyou
		Dim Caption As String = "デシカント空調システムの算定"

		Call EnabledCTL()

		' PVT_fsk1 is one third in single precision. PVT_fsk2 is 0.33 when FuryoFlag is 1 and
		' equals PVT_fsk1 in every other case.
		PVT_fsk1 = 0.33333334!
		If (gblAce.GBL_Bukken.FuryoFlag = 1) Then
			PVT_fsk2 = 0.33
		Else
			PVT_fsk2 = PVT_fsk1
		End If

		'処理掲示板の内容を消す
		pnlMACU(0).Visible = False
		' Only panel 0 starts enabled. The tab change handler later disables the previous page's
		' panel and enables the selected one.
		pnlMACU(0).Enabled = True

		For i As Short = 1 To 7
			pnlMACU(i).Enabled = False
		Next i

		''空気線図用タブコントロールの初期設定
		tabMACU.SelectedIndex = 0

		'FPSpreadの設定
		AppUtilForDotNet.setSPDDefaultCursor(spdAirCond_0)
		AppUtilForDotNet.setSPDDefaultCursor(spdAirCond_1)
		AppUtilForDotNet.setSPDDefaultCursor(spdSoufuu)
		AppUtilForDotNet.setSPDDefaultCursor(spdSoufuuKei)
		AppUtilForDotNet.setSPDDefaultCursor(spdTitle)

		AppUtilForDotNet.setSPDInputMap(spdAirCond_0)
		AppUtilForDotNet.setSPDInputMap(spdAirCond_1)
		AppUtilForDotNet.setSPDInputMap(spdSoufuu)

		AppUtilForDotNet.setSPDInputMapLR(spdAirCond_0)
		AppUtilForDotNet.setSPDInputMapLR(spdAirCond_1)
		' Left and right key mapping is applied to spdSoufuu only when Syukei is not 20103 and
		' gblIsPacGaichoKi is false for the current system.
		If gblAce.GBL_KEITOU.Syukei <> 20103 And Not typAck.gblIsPacGaichoKi(gblAce.GBL_KEITOU) Then
			AppUtilForDotNet.setSPDInputMapLR(spdSoufuu)
		End If

		'2016/10/03 CHANGE (DESIGN) S --------------------------------
		'   EnvalBufの作成
		'----------------------------------------------------------------------------
		Call Ental.BufCopy(EntalBuf)
		'2016/10/03 CHANGE (DESIGN) E --------------------------------

		AppUtilForDotNet.spdInitFor5_0J(Me, Me.Name)

		' Handlers are attached last, after every control has been configured.
		mKihonJokenAddHandler()
		spdAirCond_0.RetainSelectionBlock = False
		spdAirCond_1.RetainSelectionBlock = False


		Exit Sub
ERR_P:
		' The error path gives control back to the user by re-enabling this form and the MDI
		' parent.
		GBLDebugTrace.TraceBack()
		Me.Enabled = True
		frmACE.MDIEnabled = True

	End Sub

	''' <summary>
	''' Sizes the form to the MDI client area, then lays out the tab control, panel 7, Panel1, page
	''' 4 and the buttons. It also redraws when page 7 is shown.
	''' </summary>
	Public Sub Resize_Renamed()
		Dim wndHIGH As Integer
		Dim wndWIDE As Integer
		Dim tabLEFT As Integer
		Dim tabTOP As Integer
		Dim tabHIGH As Integer
		Dim tabWIDE As Integer
		' The Static value z persists between calls. It is 99 while a layout is running, so a
		' nested call from SetBounds returns at once. It is set back to 0 at the end.
		Static z As Short

		Dim pnlIndex As Short
		Dim ctlWaltTabTOP As Integer
		Dim dtmLeft, dtmTop As Integer

		If IsInitializing Then
			Exit Sub
		End If

		' The page index is read before the reentry check and is used to hide and then reshow the
		' current panel.
		pnlIndex = _tabPageManager.getTabIndex(CShort(tabMACU.SelectedIndex))

		' 多重呼び出し抑止フラグ
		If (z = 99) Then Exit Sub

		'At ENTRY    : z = Reentrant prevention flug
		'At GOTO     : z = Set 99
		'At RETURN   : z = Set 0

		'多重防止
		z = 99

		' A minimized window is skipped, so the layout keeps its last sizes.
		If WindowState <> System.Windows.Forms.FormWindowState.Minimized Then
			'********************************************************************
			' 最低サイズでの縦横比維持
			'********************************************************************
			'縦横比率維持   寸法変更時に一度ズレが補正されるが縦横比ズレは戻らない
			Call SetBounds(0, 0, frmACE.GetMdiClient().ClientRectangle.Width, frmACE.GetMdiClient().ClientRectangle.Height)
			'幅
			wndWIDE = Me.ClientRectangle.Width
			' The minimum width is 587 pixels scaled by DPI. With a factor of 1.25 the floor is
			' 733.75, which becomes 734 when stored in the Integer. This width is used only for
			' centring the tab.
			If wndWIDE < 587 * DPIUtil.GBL_DPIFactorX Then wndWIDE = 587 * DPIUtil.GBL_DPIFactorX

			'高さ
			wndHIGH = Me.ClientRectangle.Height

			'352  'CADと異なり沢山入るのと枠があるので少し大きい
			If wndHIGH < 352 * DPIUtil.GBL_DPIFactorY Then wndHIGH = 352 * DPIUtil.GBL_DPIFactorY

			'2000/05/19 MACU表示をタブに変更-------------------- Start
			'左,上マージン

			pnlMACU(pnlIndex).Visible = False

			tabTOP = tabMACU.Top
			' The tab is centred horizontally and clamped to 0 when it is wider than the window.
			tabLEFT = (wndWIDE - tabMACU.Width) / 2
			If tabLEFT < 0 Then tabLEFT = 0
			tabWIDE = tabMACU.Width
			' The tab height leaves room below the tab for the OK button plus 8 scaled pixels.
			tabHIGH = wndHIGH - tabTOP - cmdOK.Height - 8 * DPIUtil.GBL_DPIFactorY

			'リサイズしたときに機器表の様式自体の大きさを維持するため、大きさが決まったあとで
			'水配管表の横幅、縦幅を制御してやる。
			dtmLeft = pnlMACU(7).Left
			dtmTop = pnlMACU(7).Top
			wndWIDE = pnlMACU(7).Width
			' Panel 7 is capped at a 645:380 ratio plus 24 scaled pixels, and the tab is shortened
			' to match. Example at factor 1 with width 645, top 20 and tabHIGH 500: the height of
			' 476 is capped to 404, and tabHIGH becomes 428.
			wndHIGH = tabHIGH - dtmTop - 4 * DPIUtil.GBL_DPIFactorY
			If (wndHIGH > wndWIDE * 380 / 645 + 24 * DPIUtil.GBL_DPIFactorY) Then
				wndHIGH = wndWIDE * 380 / 645 + 24 * DPIUtil.GBL_DPIFactorY
				tabHIGH = wndHIGH + dtmTop + 4 * DPIUtil.GBL_DPIFactorY
			End If
			pnlMACU(7).SetBounds(dtmLeft, dtmTop, wndWIDE, wndHIGH)

			'7つ重なったパネル
			dtmTop = Panel1.Top
			' Panel1 fills panel 7 below its own top offset, at the same width.
			wndHIGH = wndHIGH - dtmTop
			Panel1.SetBounds(0, dtmTop, wndWIDE, wndHIGH)

			' The tab is sized only after tabHIGH may have been shortened by the panel 7 cap.
			tabMACU.SetBounds(tabLEFT, tabTOP, tabWIDE, tabHIGH)

			'風量表の位置調整
			ctlWaltTabTOP = tabHIGH - 38 * DPIUtil.GBL_DPIFactorY
			' Page 4 ends 38 scaled pixels above the tab bottom, and cptFuuRyouHi sits flush
			' against that bottom edge.
			pnlMACU(4).Height = ctlWaltTabTOP
			cptFuuRyouHi.Top = ctlWaltTabTOP - cptFuuRyouHi.Height

			' ベントテーブルサイズの再計算(ベントテーブル表示中であれば)
			RemoveVentTable()

			'掲示板を再表示する
			pnlMACU(pnlIndex).Visible = True

			' tabTOP now holds the tab's bottom edge. CANCEL is right-aligned with the tab and OK
			' sits 8 pixels to its left. BoundsSpecified X Or Y moves the buttons without resizing
			' them.
			tabTOP = tabTOP + tabHIGH
			cmdCANCEL.SetBounds(tabLEFT + tabMACU.Width - cmdCANCEL.Width, tabTOP + 4 * DPIUtil.GBL_DPIFactorY, 0, 0, System.Windows.Forms.BoundsSpecified.X Or System.Windows.Forms.BoundsSpecified.Y)
			cmdOK.SetBounds(cmdCANCEL.Left - 8 * DPIUtil.GBL_DPIFactorX - cmdOK.Width, tabTOP + 4 * DPIUtil.GBL_DPIFactorY, 0, 0, System.Windows.Forms.BoundsSpecified.X Or System.Windows.Forms.BoundsSpecified.Y)
			lblErrMessage.SetBounds(tabLEFT + 8 * DPIUtil.GBL_DPIFactorX, tabTOP + 4 * DPIUtil.GBL_DPIFactorY, 0, 0, System.Windows.Forms.BoundsSpecified.X Or System.Windows.Forms.BoundsSpecified.Y)

			' On page 7 the chart is redrawn so that it matches the new panel size.
			If pnlIndex = 7 Then 'layer.pnlMacuIndex....給排気風量表タブの時
				Call Draw空気線図(Me)
			End If

		End If

		z = 0
	End Sub

	Private Sub frmMACU_FormClosed(ByVal EventSender As System.Object, ByVal EventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		GBLDebugTrace.ZZStart("frmMSDU:Form_Unload")

		' Dir returns an empty string when no file matches, so Kill runs only if at least one
		' senz*.bmp file exists in the temporary folder.
		If Dir(gblAce.GBL_TMPD & "senz*.bmp") <> "" Then Kill(gblAce.GBL_TMPD & "senz*.bmp")

		' The companion form is closed and its reference cleared whenever this form closes.
		frmMSenzu.Close()
		frmMSenzu = Nothing
		frmACE.Enabled_NO_OVERWRITE()
	End Sub

	''' <summary>
	''' After spd_CRPress, the IME is switched off for every column except column 0, so only the
	''' first column keeps IME input.
	''' </summary>
	Private Sub spdAirCond_EditModeOff(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles spdAirCond_0.EditModeOff, spdAirCond_1.EditModeOff
		spdSub.spd_CRPress(sender)

		With CType(sender, FarPoint.Win.Spread.FpSpread)
			If (.ActiveSheet.ActiveColumnIndex <> 0) Then
				.ImeMode = System.Windows.Forms.ImeMode.Off
			End If
		End With
	End Sub

	''' <summary>
	''' Applies the same column 0 rule to the in-cell editor while editing is active.
	''' </summary>
	Private Sub spdAirCond_EditModeOn(ByVal sender As Object, ByVal e As EventArgs) Handles spdAirCond_0.EditModeOn, spdAirCond_1.EditModeOn
		With CType(sender, FarPoint.Win.Spread.FpSpread)
			If (.ActiveSheet.ActiveColumnIndex <> 0) Then
				.EditingControl.ImeMode = System.Windows.Forms.ImeMode.Off
			End If
		End With
	End Sub

	''' <summary>
	''' Applies the same IME rule when either sheet gains focus.
	''' </summary>
	Private Sub spdAirCond_0_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles spdAirCond_0.GotFocus, spdAirCond_1.GotFocus
		With CType(sender, FarPoint.Win.Spread.FpSpread)
			If (.ActiveSheet.ActiveColumnIndex <> 0) Then
				.ImeMode = System.Windows.Forms.ImeMode.Off
			End If
		End With
	End Sub

	''' <summary>
	''' Uses NewColumn, the destination cell, so the IME state matches the cell being entered.
	''' </summary>
	Private Sub spdAirCond_LeaveCell(ByVal EventSender As Object, ByVal EventArgs As FarPoint.Win.Spread.LeaveCellEventArgs) Handles spdAirCond_0.LeaveCell, spdAirCond_1.LeaveCell
		spdSub.spd_LeaveCell(EventSender, EventArgs.Column, EventArgs.Row, EventArgs.NewColumn, EventArgs.NewRow)

		With CType(EventSender, FarPoint.Win.Spread.FpSpread)
			If (EventArgs.NewColumn <> 0) Then
				.ImeMode = System.Windows.Forms.ImeMode.Off
			End If
		End With
	End Sub

	''' <summary>
	''' The Static value z holds the previous page index and starts at 0. Calculation runs only when
	''' the page being left is page 0.
	''' </summary>
	Private Sub tabMACU_SelectedIndexChanged(ByVal EventSender As System.Object, ByVal EventArgs As System.EventArgs) Handles tabMACU.SelectedIndexChanged
		Dim retCODE As Short
		Dim curIndex As Short
		Dim DispKeyCode As Short
		Static z As Short

		' 初期化中は、タブコントロール表示更新処理スキップする
		If IsInitializing Then
			Exit Sub
		End If

		' DoEvents lets pending messages finish before the new page is computed.
		System.Windows.Forms.Application.DoEvents()

		If FrmActivateFlag = 1 Then

			On Error GoTo ERR_RTN
			GBLDebugTrace.ZZStart("frmMSDU:tabMACU_Click")

			curIndex = _tabPageManager.getTabIndex(CShort(tabMACU.SelectedIndex))
			If curIndex = -1 Then
				Exit Sub
			End If

			Dim calcflg As Boolean = False

			'計算する（フォームロード時はしない）
			If z = 0 Then
				'基本条件の入力値を読む
				calcflg = getACUBasicCond()
				' When getACUBasicCond returns True, recalcACU clears values first. CalAirCond
				' runs either way in this branch.
				If calcflg = True Then
					'再計算を行うために各値をクリアする
					Call recalcACU()
				End If

				CalAirCond(SDUDATA, AirCond, AcuForm, EXV)
			End If

			' Picture1 is hidden when leaving page 6.
			If (z = 6) Then
				Picture1.Visible = False
			End If

			lblErrMessage.Text = ""

			'点表示
			Select Case curIndex
				Case 0
					'外気負荷
					DispKeyCode = 1
					retCODE = DispRefresh(DispKeyCode)
				Case 2
					'ACUの設定条件
					DispKeyCode = 2
					retCODE = DispRefresh(DispKeyCode)
				Case 3
					'ACUの計算条件
					DispKeyCode = 4
					retCODE = DispRefresh(DispKeyCode)
				Case 4
					'冷却・加熱コイルコンビ表、住宅用（通常）
					DispKeyCode = 8
					retCODE = DispRefresh(DispKeyCode)
				Case 5
					retCODE = Santei()
					'性能曲線 : 給排気用
					DispKeyCode = 16
					retCODE = DispRefresh(DispKeyCode)
				Case 6
					retCODE = Santei()
					'性能曲線 : 排熱回収ヒートポンプ用
					DispKeyCode = 32
					retCODE = DispRefresh(DispKeyCode)
				Case 7
					'給排気 : 品番・風量表
					DispKeyCode = 64
					retCODE = DispRefresh(DispKeyCode)
				Case 1
					'空気線図
					DispKeyCode = 128
					retCODE = DispRefresh(DispKeyCode)
			End Select

			' The previous page's panel is disabled, the new one is enabled, and z records the new
			' page. A curIndex of -1 exits earlier and leaves z unchanged.
			pnlMACU(z).Enabled = False
			pnlMACU(curIndex).Enabled = True

			z = curIndex

		End If
		Exit Sub
ERR_RTN:
		' エラー処理
		GBLDebugTrace.TraceBack()
		Me.Enabled = True
		frmACE.MDIEnabled = True
		' Even after an error, z takes the attempted page, so the next switch treats that page as
		' the one being left.
		z = curIndex
	End Sub

	Private Sub txtKashiKou_KeyDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtKashiKou.KeyDown
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000

		' Pressing Enter commits the value through the Leave handler without moving focus.
		If (CmnConst.vbKeyReturn = KeyCode) Then

			Call txtKashiKou_Leave(txtKashiKou, New System.EventArgs())
		End If
	End Sub

	Private Sub txtKashiKou_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtKashiKou.Leave
		If FrmActivateFlag <> 1 Then	'画面の起動が完了してなければイベントを起こさない
			Exit Sub
		End If

		Dim curText As Single

		On Error GoTo ERR_RTN
		'if between
		Dim retCODE As Short = InputManSub.TextBoxNumInvalidRange(txtKashiKou)
		' A non-numeric entry makes CSng fail and jumps to ERR_RTN, so Kashikou keeps its previous
		' value.
		curText = CSng(txtKashiKou.Text)

		'round 100
		Dim round_base As Single = 100
		curText = Round.AROUND(curText, round_base)

		SDUDATA.Ventirate.Kashikou = curText
		' The box is rewritten from the stored value, so the display matches
		' SDUDATA.Ventirate.Kashikou.
		txtKashiKou.Text = Strf_.strform(curText, 4, 2)
		Exit Sub
ERR_RTN:
		GBLDebugTrace.TraceBack()
		Me.Enabled = True
		frmACE.MDIEnabled = True
	End Sub

	Private Sub txtPlanK4_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPlancK4r.Enter, txtPlanhK4r.Enter
		' The hint stays in lblErrMessage until the Leave handler clears it.
		lblErrMessage.Text = "経年係数の入力範囲は 1.00 以上 1.20 以下です。"
	End Sub

	Private Sub txtPlanK4_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtPlancK4r.KeyDown, txtPlanhK4r.KeyDown
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000

		If (CmnConst.vbKeyReturn = KeyCode) Then

			Call txtPlanK4_Leave(eventSender, New System.EventArgs())
		End If
	End Sub

	''' <summary>
	''' A value within 0.001 of the stored factor returns early, skipping recalculation. Otherwise
	''' the factor is stored, the matching capacity is recomputed as base times factor through
	''' DROUND and RoundExtention, and EDTACU1 runs. For example, a base of 1000 with a factor of
	''' 1.05 gives 1050 before rounding.
	''' </summary>
	Private Sub txtPlanK4_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPlancK4r.Leave, txtPlanhK4r.Leave
		Dim x As Single
		Dim retCODE As Short
		Dim w As Integer

		If FrmActivateFlag <> 1 Then
			Exit Sub
		End If
		On Error GoTo ERR_RTN
		GBLDebugTrace.ZZStart("frmMSDU:txtPlanK4_LostFocus")

		lblErrMessage.Text = ""

		' The range check result goes into retCODE and is not tested; parsing continues
		' regardless.
		retCODE = InputManSub.TextBoxNumInvalidRange(eventSender)
		x = CSng(eventSender.Text)

		'round 100
		Dim round_base As Single = 100
		x = Round.AROUND(x, round_base)

		If eventSender Is _txtPlanK4_0 Then              '冷房経年係数
			If (Math.Abs(x - SDUDATA.Capacity.cK4) < 0.001) Then Exit Sub
		ElseIf eventSender Is _txtPlanK4_1 Then          '暖房経年係数
			If (Math.Abs(x - SDUDATA.Capacity.hK4) < 0.001) Then Exit Sub
		ElseIf eventSender Is txtPlanhK4r Then       '冷房経年係数(水)
			If (Math.Abs(x - SDUDATA.Capacity.cK4r) < 0.001) Then Exit Sub
		End If

		If eventSender Is _txtPlanK4_0 Then              '冷房経年係数
			SDUDATA.Capacity.cK4 = x
			w = Round.DROUND(SDUDATA.Capacity.qc * SDUDATA.Capacity.cK4, 1)
			SDUDATA.Capacity.Hc = RoundAce.RoundExtention(w, 1)
		ElseIf eventSender Is _txtPlanK4_1 Then          '暖房経年係数
			SDUDATA.Capacity.hK4 = x
			w = Round.DROUND(SDUDATA.Capacity.qh * SDUDATA.Capacity.hK4, 1)
			SDUDATA.Capacity.Hh = RoundAce.RoundExtention(w, 1)
		ElseIf eventSender Is txtPlanhK4r Then            '冷房経年係数(水)
			SDUDATA.Capacity.cK4r = x
			w = Round.DROUND(SDUDATA.Capacity.qcr * SDUDATA.Capacity.cK4r, 1)
			SDUDATA.Capacity.Hcr = RoundAce.RoundExtention(w, 1)
		End If

		' EDTACU1 is called with SDUDATA after any of the branches above.
		retCODE = EDTACU1(SDUDATA)
		Exit Sub
ERR_RTN:
		GBLDebugTrace.TraceBack()
		Me.Enabled = True
		frmACE.MDIEnabled = True
	End Sub

	Private Sub txtPlanReisuidt_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPlanReisuidt.Enter
		lblErrMessage.Text = "冷水出入口温度差の入力範囲は 1 以上 9 以下です。"
	End Sub

	Private Sub txtPlanReisuidtr_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPlanReisuidtr.Enter
		lblErrMessage.Text = "温水出入口温度差の入力範囲は 1 以上 9 以下です。"
	End Sub

	Private Sub txtPlanReisuidt_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtPlanReisuidt.KeyDown, txtPlanReisuidtr.KeyDown
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000

		If (CmnConst.vbKeyReturn = KeyCode) Then

			Call txtPlanReisuidt_Leave(eventSender, New System.EventArgs())
		End If
	End Sub

	''' <summary>
	''' Both temperature difference boxes share this handler. mCalcWater updates SDUDATA, and
	''' EDTACU1 then runs on the result.
	''' </summary>
	Private Sub txtPlanReisuidt_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPlanReisuidt.Leave, txtPlanReisuidtr.Leave
		Dim retCODE As Short

		If FrmActivateFlag <> 1 Then Exit Sub

		On Error GoTo ERR_RTN
		GBLDebugTrace.ZZStart("frmMSDU:txtPlanReisuidt_LostFocus")

		Call mCalcWater(eventSender)

		retCODE = EDTACU1(SDUDATA)

		Exit Sub

ERR_RTN:
		GBLDebugTrace.TraceBack()
		Me.Enabled = True
		frmACE.MDIEnabled = True
	End Sub


	Private Sub mCalcWater(ByRef eventSender As System.Object)
		Dim x As Single
		Dim retCODE As Short
		GBLDebugTrace.ZZEnt("mCalcWater")

		retCODE = InputManSub.TextBoxNumInvalidRange(eventSender)
		' CShort rounds to the nearest whole number, with halves going to even: 5.6 becomes 6 and
		' 4.5 becomes 4. The box is then rewritten with the whole number.
		x = CShort(eventSender.Text)

		eventSender.Text = CStr(x)

		' The chilled water box drives mCalcWaterO, and the other box drives mCalcWaterR. Each
		' updates its own flow label.
		If eventSender Is txtPlanReisuidt Then
			SDUDATA.Capacity.dtwc = x
			Call mCalcWaterO()

			lblPlanWater.Text = Strf_.Strf(SDUDATA.Capacity.Water, 5, 0)
		Else
			SDUDATA.Capacity.dtwhr = x
			Call mCalcWaterR()
			lblPlanWaterr.Text = Strf_.Strf(SDUDATA.Capacity.Waterr, 5, 0)

		End If

		GBLDebugTrace.ZZExit("mCalcWater")
	End Sub

	Private Sub mCalcWaterO()
		Dim calx As Single
		Dim calw As Single
		Dim round_base As Single
		GBLDebugTrace.ZZEnt("mCalcWaterO")

		' Water flow is 14.3 × Hc / 1000 / dtwc. For Hc 35000 and dtwc 5 this gives 100.1 before
		' rounding with base 1.
		calx = 14.3 * SDUDATA.Capacity.Hc / 1000 / SDUDATA.Capacity.dtwc

		round_base = 1
		calx = Round.AROUND(calx, round_base)

		' With a positive flow, the hot side difference dtwh is derived from Hh over that same
		' flow. For Hh 28000 and flow 100 this gives 4.004 before rounding with base 10.
		If (calx > 0) Then
			SDUDATA.Capacity.Water = calx
			calw = 14.3 * SDUDATA.Capacity.Hh / 1000 / calx

			round_base = 10
			SDUDATA.Capacity.dtwh = Round.AROUND(calw, round_base)
		Else
			'給湯量入口出口温度差がマイナスの時
			SDUDATA.Capacity.dtwh = 5
			calx = 14.3 * SDUDATA.Capacity.Hh / 1000 / SDUDATA.Capacity.dtwh

			round_base = 1
			SDUDATA.Capacity.Water = Round.AROUND(calx, round_base)
		End If

		GBLDebugTrace.ZZExit("mCalcWaterO")
	End Sub

	Private Sub mCalcWaterR()
		Dim round_base As Single
		GBLDebugTrace.ZZEnt("mCalcWaterR")

		Dim calx As Single
		' Works the same way as mCalcWaterO but uses Hcr and dtwhr. If the result is not positive,
		' dtwhr falls back to 5.
		calx = 14.3 * SDUDATA.Capacity.Hcr / 1000 / SDUDATA.Capacity.dtwhr

		round_base = 1
		calx = Round.AROUND(calx, round_base)

		If (calx > 0) Then
			SDUDATA.Capacity.Waterr = calx
		Else
			'給湯量入口出口温度差がマイナスの時
			SDUDATA.Capacity.dtwhr = 5
			calx = 14.3 * SDUDATA.Capacity.Hcr / 1000 / SDUDATA.Capacity.dtwhr
			round_base = 1
			SDUDATA.Capacity.Waterr = Round.AROUND(calx, round_base)
		End If
		' mCalcHr runs on both branches, after Waterr has been set.
		Call mCalcHr(SDUDATA)

		GBLDebugTrace.ZZExit("mCalcWaterR")
	End Sub

	''' <summary>
	''' Resets Compact to 0 and sets the window title.
	''' </summary>
	Private Sub EnabledCTL()

		'79/02/12 ･･･ｺﾝﾊﾟｸﾄ形
		gblAce.GBL_KEITOU.Compact = 0

		Me.Text = "デシカント空調システムの算定"

	End Sub

	''' <summary>
	''' Has no Handles clause, so it runs only where it is attached at runtime. GetCtrlIndex selects
	''' the bitmap slot, and empty slots 1 to 4 draw nothing.
	''' </summary>
	Private Sub picUNIT_Paint(ByVal EventSender As System.Object, ByVal EventArgs As System.Windows.Forms.PaintEventArgs)
		Dim index As Short
		index = AppUtilForDotNet.GetCtrlIndex(EventSender)

		If Not PVT_bmp(index) Is Nothing Then
			EventArgs.Graphics.DrawImage(PVT_bmp(index), 0, 0, PVT_bmp(index).Width, PVT_bmp(index).Height)
		End If

	End Sub

	Private Sub CmbReNetsu_SelectedIndexChanged(ByVal Sender As System.Object, ByVal EventArgs As System.EventArgs) Handles CmbReNetsu.SelectedIndexChanged
		' Index 1 enables TxtJouki and any other index enables TxtRyuryo, so exactly one of the
		' two is enabled.
		If CmbReNetsu.SelectedIndex = 1 Then
			TxtJouki.Enabled = True
			TxtRyuryo.Enabled = False
		Else
			TxtJouki.Enabled = False
			TxtRyuryo.Enabled = True
		End If
	End Sub

	Private Sub picSDUGaiki_Paint(ByVal sender As System.Object, ByVal EventArgs As System.Windows.Forms.PaintEventArgs) Handles picSDUGaiki.Paint
		' add 07/09/08  ////////////////////////////////////////////////////
		If Not PVT_bmpGaiki Is Nothing Then
			EventArgs.Graphics.DrawImage(PVT_bmpGaiki, 0, 0, PVT_bmpGaiki.Width, PVT_bmpGaiki.Height)
		End If
	End Sub

	Private Sub picSDUKanki_Paint(ByVal sender As System.Object, ByVal EventArgs As System.Windows.Forms.PaintEventArgs) Handles picSDUKanki.Paint
		' Uses the same guard against a paint before FormLoad for PVT_bmpKanki.
		If Not PVT_bmpKanki Is Nothing Then
			EventArgs.Graphics.DrawImage(PVT_bmpKanki, 0, 0, PVT_bmpKanki.Width, PVT_bmpKanki.Height)
		End If
	End Sub
End Class
