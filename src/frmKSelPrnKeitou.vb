' Lets the user pick ventilation systems for the ventilation-volume list printout, fix the order
' they print in, and then hand off to the print-selection form. FormLoad resets the selection
' state. Activate_Renamed builds the indexes and fills the grid with one row per system, holding
' the system index in column 7. The select, select-all and cancel commands write a 1-based print
' order into KeitouSelOrder and show it in column 4, and they share KeitouSel/MaxSel with the
' SelectionChanged handler. The print button requires at least one ordered system, and GetPrnSel
' turns the orders into a print list.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports VB6 = ACE_R3.FSV6COMPATIBLELIB
Imports System.Runtime.InteropServices


Friend Class frmKSelPrnKeitou
	Inherits System.Windows.Forms.Form

	'=========================================================
	'   要素 : frmKSelPrnKeitou
	'   概説 : 換気量計算一覧表の印刷
	'   備考 :
	'=========================================================

	Private FrmActivateFlag As Short '' フォームのアクティベート処理
	''' <summary>
	''' One sort-direction flag per header column number (0..5 are used); it starts at -1 and flips
	''' between -1 and 0 when the same header is clicked twice in a row.
	''' </summary>
	Private sortflag(13) As Short
	''' <summary>
	''' Column number of the last header clicked; -1 after FormLoad, so the first click never flips
	''' a flag.
	''' </summary>
	Private bakcol As Integer
	''' <summary>
	''' Print order per system index (1..750); 0 means not selected. The orders stay dense from 1 to
	''' MaxSelOrder because cancel renumbers the rest.
	''' </summary>
	Private KeitouSelOrder(750) As Short
	''' <summary>
	''' System indices gathered from the grid selection, in slots 1..MaxSel; a slot set to 0 is
	''' skipped, because no row carries index 0.
	''' </summary>
	Private KeitouSel(750) As Short
	Private MaxSel As Short 'クリックで選択された系統の数
	Private MaxSelOrder As Short 'クリックで選択された系統の順番
	''' <summary>
	''' Unscaled row height in pixels; every use multiplies it by the vertical DPI factor.
	''' </summary>
	Private Const ROW_HEIGHT As Integer = 16
	Private intFlag_Form As Short 'フォームの初期表示フラグ

	Private IsInitializing As Boolean 'フォームが初期化中かどうかを表します(初期化中はTrue/終了はFalse)

	Private PVT_SpreadSort As SpreadSortClass
	Private PVTDPIResize As Boolean = False '一度でもDPIリサイズ処理を呼んでいたらTrue

	<System.Runtime.InteropServices.DllImport("user32.dll", EntryPoint:="GetWindowLongW", CharSet:=System.Runtime.InteropServices.CharSet.Auto)>
	Public Shared Function GetWindowLongW(ByVal hWnd As IntPtr, ByVal nIndex As Integer) As Integer
	End Function
	<System.Runtime.InteropServices.DllImport("user32.dll", EntryPoint:="SetWindowLongW", CharSet:=System.Runtime.InteropServices.CharSet.Auto)>
	Public Shared Function SetWindowLongW(ByVal hWnd As IntPtr, ByVal nIndex As Integer, ByVal dwNewLong As Integer) As Integer
	End Function
	''' <summary>
	''' Message 1 is WM_CREATE, so the caption bit is taken out of the window style before the
	''' window is first shown.
	''' </summary>
	Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)

		Const GWL_STYLE As Integer = -16
		Const WS_CAPTION As ULong = &HC00000UL

		Select Case m.Msg

			Case 1

				Dim style As UInteger

				style = CUInt(GetWindowLongW(Me.Handle, GWL_STYLE))
				SetWindowLongW(Me.Handle, GWL_STYLE, CInt(style And Not WS_CAPTION))

		End Select

		MyBase.WndProc(m)

	End Sub
	Private Sub frmKSelPrnKeitou_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize

		On Error GoTo ErrorHandler
		GBLDebugTrace.ZZStart("frmKSelPrnKeitou:Form_Resize")

		' Resize events fired while the form is still being built are ignored, because the grid
		' and panels may not be laid out yet.
		If IsInitializing Then
			Exit Sub
		End If

		Resize_Renamed()

		Exit Sub

		'-----------------------------------------------------------------------------
ErrorHandler:

		GBLDebugTrace.TraceBack()

	End Sub

	''' <summary>
	''' Fills PrnFlag so that slot n holds the system index printed n-th, and sets SelCount to the
	''' number of ordered systems. For example, if index 7 has order 1 and index 3 has order 2, then
	''' PrnFlag(1)=7, PrnFlag(2)=3 and SelCount=2. PrnFlag must have room for MaxSelOrder slots.
	''' </summary>
	Public Sub GetPrnSel(ByRef PrnFlag() As Short, ByRef SelCount As Short)

		Dim i As Integer
		Dim retstr As String
		Dim buf As Short
		Const GYY As Short = 1
		Const VENT As Short = 7

		GBLDebugTrace.ZZEnt("GetPrnSel")
		buf = 0 '個数
		For	i = GYY To spdKSelKeitou_Sheet1.RowCount

			retstr = spdKSelKeitou_Sheet1.Cells(i - 1, VENT).Text 'ベンチレータの添字
			' The column-7 text is converted to a number implicitly under Option Strict Off and
			' used as the array subscript.
			If KeitouSelOrder(retstr) > 0 Then
				PrnFlag((KeitouSelOrder(retstr))) = retstr
				buf = buf + 1
			End If

		Next i

		SelCount = buf
		GBLDebugTrace.ZZExit("GetPrnSel")
	End Sub

	Public Sub Resize_Renamed()


		If IsInitializing Then Exit Sub

		If Me.WindowState <> System.Windows.Forms.FormWindowState.Minimized Then
			' The form always fills the MDI client area, then clamps its working width and height
			' to 594 by 357 DPI-scaled minimums.
			Me.SetBounds(0, 0, frmACE.GetMdiClient.ClientRectangle.Width, frmACE.GetMdiClient.ClientRectangle.Height)

			Dim formnowheight As Integer '描画可能領域の幅
			Dim hight_h As Integer '１行あたりの高さ
			Dim zentai_h As Integer '全体の高さ
			Dim owaritop As Integer '終了してTOPのheight
			Dim outformleft As Integer
			Dim spdformleft As Integer
			Dim spdforuswidth As Integer

			'現在の描画可能領域のwidthを取得
			formnowheight = Me.ClientRectangle.Width
			If formnowheight < CInt(594 * DPIUtil.GBL_DPIFactorX) Then
				formnowheight = CInt(594 * DPIUtil.GBL_DPIFactorX)
			End If

			'現在の描画可能領域のheightを取得
			zentai_h = Me.ClientRectangle.Height
			If zentai_h < CInt(357 * DPIUtil.GBL_DPIFactorY) Then
				zentai_h = CInt(357 * DPIUtil.GBL_DPIFactorY)
			End If


			' Height left for the grid below its top edge, with an 8-pixel scaled margin.
			zentai_h = CInt(zentai_h - spdKSelKeitou.Top - 8 * DPIUtil.GBL_DPIFactorY)
			'終了 top
			owaritop = Picture1.Top
			'end 終了
			outformleft = CInt((formnowheight - Picture1.Width) / 2)
			Picture1.SetBounds(outformleft, owaritop, 0, 0, Windows.Forms.BoundsSpecified.X Or Windows.Forms.BoundsSpecified.Y)

			'spd left
			spdformleft = spdKSelKeitou.Top
			spdforuswidth = CInt(449 * DPIUtil.GBL_DPIFactorX)
			'spd left
			spdformleft = CInt((formnowheight - spdforuswidth) / 2)
			If spdformleft < 0 Then
				spdformleft = 0
			End If
			spdKSelKeitou.SetBounds(spdformleft, spdKSelKeitou.Top, CInt(spdforuswidth - Int(2 * DPIUtil.GBL_DPIFactorX)), 0, Windows.Forms.BoundsSpecified.X Or Windows.Forms.BoundsSpecified.Y Or Windows.Forms.BoundsSpecified.Width)

			' Space left for data rows after the column header and the bottom panel, rounded down
			' to whole rows. For example, at factor 1 with 452 available, a 20 header and a 30
			' panel, (452-20-30)/16 gives 25 rows.
			hight_h = CInt(zentai_h - spdKSelKeitou_Sheet1.ColumnHeader.Rows(0).Height * DPIUtil.GBL_DPIFactorY - pnlUnderR.Height)
			'行の見栄えのため整数倍にする
			Dim refHei As Integer
			refHei = CInt(Int(hight_h / (ROW_HEIGHT * DPIUtil.GBL_DPIFactorY)))

			'データ行数比較
			If spdKSelKeitou_Sheet1.RowCount < refHei Then
				refHei = spdKSelKeitou_Sheet1.RowCount
			End If

			Dim iRow As Short
			For iRow = 0 To spdKSelKeitou_Sheet1.RowCount - 1
				spdKSelKeitou_Sheet1.Rows(iRow).Height = CSng(ROW_HEIGHT * DPIUtil.GBL_DPIFactorY)
			Next

			' If the viewport would show blank space past the last row, scroll back so the last
			' row sits at the bottom.
			If refHei + spdKSelKeitou.GetViewportTopRow(0) > spdKSelKeitou_Sheet1.RowCount Then '1行目からのnumRowの時だけ+1 setviewport
				Call spdKSelKeitou.SetViewportTopRow(0, spdKSelKeitou_Sheet1.RowCount - refHei)
			End If

			'行数描画
			zentai_h = 0
			Dim i As Integer
			' Grid height is the header plus refHei rows of 16 scaled pixels plus 2. With a 20
			' header and 10 rows that gives 20+160+2=182, and pnlUnderR is then docked under the
			' grid's right edge.
			For i = 0 To refHei
				If i > 0 Then
					zentai_h = CInt(zentai_h + (16 * DPIUtil.GBL_DPIFactorY))
				Else
					zentai_h = CInt(zentai_h + spdKSelKeitou_Sheet1.ColumnHeader.Rows(0).Height)
				End If
			Next i

			spdKSelKeitou.Height = CInt(zentai_h + (2 * DPIUtil.GBL_DPIFactorY))


			'終了 top
			pnlUnderR.SetBounds(spdKSelKeitou.Left + spdKSelKeitou.Width - pnlUnderR.Width, spdKSelKeitou.Top + spdKSelKeitou.Height, 0, 0, Windows.Forms.BoundsSpecified.X Or Windows.Forms.BoundsSpecified.Y)
			'end 終了
		End If
	End Sub


	Private Sub cmdCLOSE_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCLOSE.Click
		Me.Close()
	End Sub

	''' <summary>
	''' Loads the printer form hidden and then shows it modally, because ShowDialog needs a form
	''' that is not already visible. piPrintStatus is passed through unchanged.
	''' </summary>
	Public Sub gExecPrint(ByVal piPrintStatus As Short)
		On Error GoTo cmdPrint_Click_Error     '換気量一覧出力フォームでエラートラップ

		GBLDebugTrace.ZZEnt("gExecPrint")

		'画面ループ廃止となった為、プリンタ印刷画面をModal表示へ変更
		frmKPrnVKT.gblsExecActivated = False
		frmKPrnVKT.FormLoad()

		frmKPrnVKT.Hide()

		frmACE.MDIEnabled = True
		frmKPrnVKT.SetPrintStatus(piPrintStatus)
		frmPrnSelect.SetPrintDialog(frmKPrnVKT)
		frmKPrnVKT.ShowDialog()

		Exit Sub

cmdPrint_Click_Error:

		GBLDebugTrace.ZZExit("gExecPrint")

	End Sub
	''' <summary>
	''' Returns True only if some grid row's system has a print order. Otherwise it warns and
	''' returns False; MDI is re-enabled on both of these paths.
	''' </summary>
	Public Function miPrnCheck() As Boolean

		miPrnCheck = False

		On Error GoTo miPrnCheck_Error

		GBLDebugTrace.ZZEnt("miPrnCheck")

		frmACE.MDIEnabled = False

		'印刷選択チェック
		Dim i As Integer
		Dim buf As Short
		Dim retstr As String
		Const VENT As Short = 7
		buf = 0 '個数
		For	i = 1 To spdKSelKeitou_Sheet1.RowCount

			retstr = spdKSelKeitou_Sheet1.Cells(i - 1, VENT).Text
			If KeitouSelOrder(retstr) > 0 Then
				buf = 1
				Exit For
			End If

		Next i

		If buf = 0 Then
			MsgBox("印刷する系統を選択してください。", MsgBoxStyle.Exclamation, Me.Text)
			frmACE.MDIEnabled = True
			Exit Function
		End If

		''印刷可能のとき親ウインドウを開放する。
		frmACE.MDIEnabled = True
		miPrnCheck = True


		Exit Function

miPrnCheck_Error:

		GBLDebugTrace.ZZExit("miPrnCheck")

	End Function
	''' <summary>
	''' Runs only after the selection check passes. It then opens the print-selection form
	''' modelessly, with this form registered as its parent.
	''' </summary>
	Private Sub cmdGoPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdGoPrint.Click
		On Error GoTo Exception
		GBLDebugTrace.ZZStart("frmPrnKeitou:cmdGoPrint_Click")

		If Not miPrnCheck() Then
			Exit Sub
		End If

		frmPrnSelect.SetParentForm(Me)

		frmPrnSelect.SetCloseFlag(2)

		frmPrnSelect.SetTitle("換気量計算　［換気量計算一覧表の印刷 （プリンタ印刷／プレビュー／PDF出力の選択）］")
		frmPrnSelect.FormLoad()
		frmPrnSelect.Show()

		Exit Sub
Exception:
		GBLDebugTrace.TraceBack()
	End Sub
	''' <summary>
	''' Runs the closing handler directly, so the print menu form is shown again. Me.Close then
	''' raises FormClosing a second time.
	''' </summary>
	Public Sub EndChildProc(ByRef childFrm As Object)

		GBLDebugTrace.ZZEnt("EndChildProc")

		Call frmKSelPrnKeitou_FormClosing(Me, New System.Windows.Forms.FormClosingEventArgs(System.Windows.Forms.CloseReason.None, False))
		Me.Close()

		GBLDebugTrace.ZZExit("EndChildProc")

	End Sub
	''' <summary>
	''' Gives the next print orders to the selected rows' systems, in the order kept in KeitouSel,
	''' and skips any system that already has an order. For example, if MaxSelOrder is 2 and rows
	''' with indices 5 and 9 are selected, they get orders 3 and 4.
	''' </summary>
	Private Sub cmdSel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSel.Click

		Dim i As Integer
		Dim mbuf, gyy, gg, brr, k As Short
		Dim TempSelOrder As Short
		Dim befload(750) As Integer '選択前
		Dim isload(750) As Integer '選択した順

		On Error GoTo cmdSel_Click_Error

		GBLDebugTrace.ZZStart("frmKSelPrnKeito:cmdSel_Click")

		frmACE.MDIEnabled = False

		Dim spdinfo As AppUtilForDotNet.getSelModeInfo = New AppUtilForDotNet.getSelModeInfo(spdKSelKeitou_Sheet1)

		'	選択された行の取得（選択モード）
		mbuf = CShort(spdinfo.SelModeSelCount)
		i = spdinfo.getMultiSelItem(0)

		' When the first reported row is the active row, isload is filled from last to first, so
		' the selected indices are read in reverse.
		If i = spdKSelKeitou_Sheet1.ActiveRowIndex + 1 Then
			For k = 1 To mbuf
				befload(k) = i
				gyy = spdKSelKeitou_Sheet1.Cells(i - 1, 7).Text
				isload(mbuf - k + 1) = gyy
				i = spdinfo.getMultiSelItem(i)
			Next k
		Else
			For k = 1 To mbuf
				befload(k) = i
				gyy = spdKSelKeitou_Sheet1.Cells(i - 1, 7).Text
				isload(k) = gyy
				i = spdinfo.getMultiSelItem(i)
			Next k
		End If

		' Zeroes the KeitouSel entries that are not in the current selection, so that only the
		' highlighted systems are ordered.
		For gg = 1 To MaxSel
			brr = 0
			For k = 1 To mbuf
				If KeitouSel(gg) = isload(k) Then
					brr = 1
					Exit For
				End If
			Next k
			If brr = 0 Then
				KeitouSel(gg) = 0 '既に系統選択されていたら選択された系統の配列から削除
			End If
		Next gg

		' Appends the selected indices that are not yet listed, then removes each row's highlight.
		For k = 1 To mbuf
			brr = 0
			For gg = 1 To MaxSel
				If KeitouSel(gg) = isload(k) Then
					brr = 1
					Exit For
				End If
			Next gg
			If brr = 0 Then
				MaxSel = MaxSel + 1
				KeitouSel(MaxSel) = isload(k) '選択された順
			End If
			Call spdKSelKeitou_Sheet1.RemoveSelection(befload(k) - 1, 0, 1, spdKSelKeitou_Sheet1.ColumnCount)
		Next k

		spdKSelKeitou.SuspendLayout()
		For k = 1 To MaxSel
			gyy = KeitouSel(k)
			For i = 1 To spdKSelKeitou_Sheet1.RowCount
				TempSelOrder = spdKSelKeitou_Sheet1.Cells(i - 1, 7).Text
				' Only systems without an order are numbered; re-selecting an ordered system keeps
				' its number.
				If KeitouSelOrder(gyy) = 0 Then
					If TempSelOrder = gyy Then
						MaxSelOrder = MaxSelOrder + 1
						TempSelOrder = MaxSelOrder
						spdKSelKeitou_Sheet1.Cells(i - 1, 4).Text = CStr(TempSelOrder) '選択順を格納
						KeitouSelOrder(gyy) = MaxSelOrder
						Exit For
					End If
				End If
			Next i
		Next k

		spdKSelKeitou.ResumeLayout()
		frmACE.MDIEnabled = True
		spdKSelKeitou.Focus()
		Call spdKSelKeitou_Sheet1.AddSelection(spdKSelKeitou_Sheet1.ActiveRowIndex, 0, 1, spdKSelKeitou_Sheet1.ColumnCount)
		' MaxSel is cleared after the re-selection above, so the next command starts from an empty
		' KeitouSel.
		MaxSel = 0
		Exit Sub

		'-----------------------------------------------------------------------------
cmdSel_Click_Error:
		GBLDebugTrace.TraceBack()

	End Sub
	''' <summary>
	''' Numbers every still-unordered system in the grid's current row order, after the existing
	''' orders. For example, with index 2 already at order 1, rows 1 and 3 get orders 2 and 3.
	''' </summary>
	Private Sub cmdSelALL_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSelAll.Click
		Dim i As Integer
		Dim gyy, gg As Short

		On Error GoTo cmdSelALL_Click_Error

		GBLDebugTrace.ZZStart("frmKSelPrnKeito:cmdSelALL_Click")

		frmACE.MDIEnabled = False

		spdKSelKeitou.SuspendLayout()
		For	i = 1 To spdKSelKeitou_Sheet1.RowCount
			gyy = spdKSelKeitou_Sheet1.Cells(i - 1, 7).Text
			If KeitouSelOrder(gyy) = 0 Then
				MaxSelOrder = MaxSelOrder + 1
				gg = MaxSelOrder
				spdKSelKeitou_Sheet1.Cells(i - 1, 4).Text = CStr(gg) '選択順を格納
				KeitouSelOrder(gyy) = MaxSelOrder
			End If
		Next i

		spdKSelKeitou.ResumeLayout()
		frmACE.MDIEnabled = True
		spdKSelKeitou.Focus()
		Call spdKSelKeitou_Sheet1.AddSelection(spdKSelKeitou_Sheet1.ActiveRowIndex, 0, 1, spdKSelKeitou_Sheet1.ColumnCount)
		MaxSel = 0

		Exit Sub

		'-----------------------------------------------------------------------------
cmdSelALL_Click_Error:
		GBLDebugTrace.TraceBack()

	End Sub


	''' <summary>
	''' Clears the print order of each listed system and closes the gaps this leaves. Every
	''' KeitouSel entry that has an order is cleared, including ones added by SelectionChanged
	''' before this call.
	''' </summary>
	Private Sub cmdSelCANCEL_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSelCancel.Click
		Dim i As Integer
		Dim mbuf, gyy, gg, brr As Short
		Dim k As Short
		Dim befload(750) As Integer '選択前
		Dim isload(750) As Integer '選択した順
		Dim resetsel(750) As Integer '解除した順の選択順かんけいなし
		On Error GoTo cmdSelCANCEL_Click_Error

		GBLDebugTrace.ZZStart("frmKSelPrnKeito:cmdSelCANCEL_Click")

		frmACE.MDIEnabled = False

		Dim spdinfo As AppUtilForDotNet.getSelModeInfo = New AppUtilForDotNet.getSelModeInfo(spdKSelKeitou_Sheet1)

		'	選択された行の取得（選択モード）
		mbuf = CShort(spdinfo.SelModeSelCount)
		i = spdinfo.getMultiSelItem(0)

		For	k = 1 To mbuf
			befload(k) = i
			gyy = spdKSelKeitou_Sheet1.Cells(i - 1, 7).Text
			isload(k) = gyy
			i = spdinfo.getMultiSelItem(i)
		Next k

		For	k = 1 To mbuf
			brr = 0
			For gg = 1 To MaxSel
				If KeitouSel(gg) = isload(k) Then
					brr = 1
					Exit For
				End If
			Next gg
			If brr = 0 Then
				MaxSel = MaxSel + 1
				KeitouSel(MaxSel) = isload(k) '選択された順
			End If
			Call spdKSelKeitou_Sheet1.RemoveSelection(befload(k) - 1, 0, 1, spdKSelKeitou_Sheet1.ColumnCount)
		Next k

		Dim ResetCount As Short
		ResetCount = 0

		spdKSelKeitou.SuspendLayout()
		' For each cleared system, MaxSelOrder drops by one and the old order is recorded in
		' resetsel for the renumbering that follows.
		For	i = 1 To spdKSelKeitou_Sheet1.RowCount
			gyy = spdKSelKeitou_Sheet1.Cells(i - 1, 7).Text
			For	gg = 1 To MaxSel
				mbuf = KeitouSel(gg)
				If (mbuf > 0) And (KeitouSelOrder(mbuf) > 0) Then
					If gyy = mbuf Then
						MaxSelOrder = MaxSelOrder - 1
						spdKSelKeitou_Sheet1.Cells(i - 1, 4).Text = "" '選択順をクリア
						ResetCount = ResetCount + 1
						resetsel(ResetCount) = KeitouSelOrder(mbuf)
						KeitouSelOrder(mbuf) = 0 '初期化する
						Exit For
					End If
				End If
			Next gg
		Next	i

		' Each remaining order is lowered by the number of removed orders below it. For example,
		' with orders 1 to 4 and orders 2 and 4 removed, order 3 becomes 2 and order 1 stays; zero
		' orders never exceed a removed order, so they stay 0.
		For gg = 1 To gblACVind.GBL_NUMVKT
			gyy = 0
			For k = 1 To ResetCount
				If KeitouSelOrder(gg) > resetsel(k) Then
					gyy = gyy + 1
				End If
			Next k
			KeitouSelOrder(gg) = KeitouSelOrder(gg) - gyy
		Next gg

		' Rewrites column 4 from the renumbered array; the cleared rows were already blanked
		' above.
		For  i = 1 To spdKSelKeitou_Sheet1.RowCount
			mbuf = spdKSelKeitou_Sheet1.Cells(i - 1, 7).Text
			If KeitouSelOrder(mbuf) > 0 Then
				gyy = CShort(CStr(KeitouSelOrder(mbuf)))
				spdKSelKeitou_Sheet1.Cells(i - 1, 4).Text = CStr(gyy) '選択順を格納
			End If
		Next i

		spdKSelKeitou.ResumeLayout()
		frmACE.MDIEnabled = True
		spdKSelKeitou.Focus()
		Call spdKSelKeitou_Sheet1.AddSelection(spdKSelKeitou_Sheet1.ActiveRowIndex, 0, 1, spdKSelKeitou_Sheet1.ColumnCount)
		MaxSel = 0
		Exit Sub

		'-----------------------------------------------------------------------------
cmdSelCANCEL_Click_Error:
		GBLDebugTrace.TraceBack()

	End Sub

	''' <summary>
	''' Does its work only on the first call after FormLoad, which must run first to reset the flags
	''' and create the sorter.
	''' </summary>
	Public Sub Activate_Renamed()

		If FrmActivateFlag = 0 Then

			On Error GoTo ErrorHandler
			GBLDebugTrace.ZZStart("frmKSelPrnKeito:Init")

			'    換気量系統インデックス作成 GBL_VKTINDEX GBL_NUMVKTに入ってる

			Dim iRET As Short

			'	室インデックス作成  GBL_RMDINDEX GBL_NUMRMDに入ってる
			'	ベンチレータインデックスも作成している
			iRET = MakeIndex_VentKeitou(gblACVind.GBL_VKT, gblACVind.GBL_NUMVKT, gblACVind.GBL_VKTINDEX)
			' Builds the system and room indexes into the global arrays; DispKeitou reads
			' GBL_NUMVKT and GBL_VKT from them.
			iRET = MakeIndex_VentRoom(0, 0, gblACVind.GBL_NUMRMD, gblACVind.GBL_RMDINDEX, gblACVind.GBL_VKTINDEX)

			'	ＳＰＲの表示
			Call DispKeitou()

			' With no systems the form warns and closes itself instead of showing an empty grid.
			If spdKSelKeitou_Sheet1.RowCount = 0 Then

				Call Resize_Renamed()
				'対象なしのメッセージ
				MsgBox("換気量系統がありません。" & vbCr & "中断します。", MsgBoxStyle.Exclamation, Me.Text)
				frmACE.MDIEnabled = True
				Me.Close()
				Exit Sub
			End If

			Call Resize_Renamed()
			' Lets the pending layout finish before the grid, hidden since FormLoad, is made
			' visible.
			System.Windows.Forms.Application.DoEvents()
			spdKSelKeitou.Visible = True

			frmACE.MDIEnabled = True
			Call spdKSelKeitou_Sheet1.AddSelection(0, 0, 1, spdKSelKeitou_Sheet1.ColumnCount)
			spdKSelKeitou.Focus()
			FrmActivateFlag = 1
		End If

		Exit Sub

		'-----------------------------------------------------------------------------
ErrorHandler:
		GBLDebugTrace.TraceBack()
		frmACE.MDIEnabled = True

	End Sub

	''' <summary>
	''' Fills one row per system. Columns 0-3 are the shown fields, column 4 is an empty print-order
	''' cell, column 5 is the type code, column 6 is the padded symbol and column 7 is the system
	''' index. Exhaust rows (type 1) get the window color and all other rows get light cyan.
	''' </summary>
	Private Sub DispKeitou()

		Dim i As Short
		Dim gyy, str As String
		Dim gg, refstr, tmp As String

		GBLDebugTrace.ZZEnt("DispKeitou")

		spdKSelKeitou.SuspendLayout()
		spdKSelKeitou_Sheet1.RowCount = gblACVind.GBL_NUMVKT

		For  i = 1 To gblACVind.GBL_NUMVKT
			If gblACVind.GBL_VKT(i).Syubetu = 1 Then
				gyy = "排気"
			Else
				gyy = "給気"
			End If
			str = gyy & vbTab & gblACVind.GBL_VKT(i).Kigou & vbTab & gblACVind.GBL_VKT(i).Meisyou & vbTab & Strf_.Strf(gblACVind.GBL_VKT(i).Fuuryou, 8, 0) & vbTab

			gg = CStr(gblACVind.GBL_VKT(i).Syubetu)
			refstr = ReformStr.Reform(gblACVind.GBL_VKT(i).Kigou, 10) ' 系統記号
			tmp = CStr(i) '選択順

			' The tab after the first part leaves column 4 empty, so every row starts with no
			' print order.
			str = str & vbTab & gg & vbTab & refstr & vbTab & tmp & vbTab

			AppUtilForDotNet.setSPDClip(spdKSelKeitou_Sheet1, i - 1, 0, 1, spdKSelKeitou_Sheet1.ColumnCount, str)

			If gblACVind.GBL_VKT(i).Syubetu = 1 Then '排気系統用の場合行の色を変える
				spdKSelKeitou_Sheet1.Cells(i - 1, 0, i - 1, spdKSelKeitou_Sheet1.ColumnCount - 1).BackColor = System.Drawing.SystemColors.Window
			Else
				spdKSelKeitou_Sheet1.Cells(i - 1, 0, i - 1, spdKSelKeitou_Sheet1.ColumnCount - 1).BackColor = System.Drawing.Color.FromArgb(200, 255, 255)
			End If
		Next  i
		spdKSelKeitou.ResumeLayout()
		spdKSelKeitou_Sheet1.SetActiveCell(0, 0)

		GBLDebugTrace.ZZExit("DispKeitou")

	End Sub
	''' <summary>
	''' Resets the per-show state: the activation flag, the sort flags, and all selection arrays and
	''' counters. DPI scaling is applied only once per form instance, and the print button is
	''' disabled in the trial version.
	''' </summary>
	Public Sub FormLoad()

		On Error GoTo ErrorHandler

		GBLDebugTrace.ZZStart("frmKSelPrnKeito:Form_Load")
		FrmActivateFlag = 0
		intFlag_Form = 0

		If PVTDPIResize = False Then
			'1度だけの処理を記述

			DPIUtil.AllResizeByDPI(Me, True)

			PVTDPIResize = True
		End If

		If GBLProtectWrapper.trial Then
			'体験版なら印刷無効
			cmdPrint.Enabled = False
		End If

		Dim i As Short
		For i = 0 To 13
			sortflag(i) = -1
		Next i
		bakcol = -1

		MaxSel = 0 '選択された系統は0
		MaxSelOrder = 0 '選択された系統数

		' Slot 0 of each array is not reset here; the loops only use indices from 1.
		For	i = 1 To 750
			KeitouSelOrder(i) = 0 '選択された系統は0
			KeitouSel(i) = 0 '選択された系統の添字番号
		Next i

		' The grid stays hidden until Activate_Renamed has filled and sized it.
		spdKSelKeitou.Visible = False

		'----- spread表示用

		AppUtilForDotNet.setSPDDefaultCursor(spdKSelKeitou)

		PVT_SpreadSort = New SpreadSortClass(spdKSelKeitou_Sheet1, True)

		AppUtilForDotNet.spdInitFor5_0J(Me, Me.Name)

		Exit Sub

		'-----------------------------------------------------------------------------
ErrorHandler:
		GBLDebugTrace.TraceBack()

	End Sub


	''' <summary>
	''' intFlag_Form is set to 999 on the first paint, and every later paint returns at once.
	''' </summary>
	Private Sub frmKSelPrnKeitou_Paint(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
		If intFlag_Form = 999 Then Exit Sub
		intFlag_Form = 999
	End Sub

	''' <summary>
	''' Closing this form shows and re-lays-out the print menu form, and the cancel flag is passed
	''' back unchanged.
	''' </summary>
	Private Sub frmKSelPrnKeitou_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason

		Call frmKSelPrint.Show()
		Call frmKSelPrint.Resize_Renamed()

		eventArgs.Cancel = Cancel
		frmACE.Enabled_NO_OVERWRITE()

	End Sub

	''' <summary>
	''' Header clicks sort the grid. The column number is shifted by one so that the corner cell
	''' maps to 0.
	''' </summary>
	Private Sub _ClickEvent(ByVal eventSender As System.Object, ByVal eventArgs As FarPoint.Win.Spread.CellClickEventArgs)

		Dim col As Long
		Dim row As Long

		col = eventArgs.Column + 1
		row = eventArgs.Row


		On Error GoTo ErrorHandler

		GBLDebugTrace.ZZStart("frmKSelPrnKeito:spdKSelKeitou_Click")

		If eventArgs.ColumnHeader = True Then

			If (eventArgs.RowHeader And eventArgs.ColumnHeader) Then
				col = 0
			End If

			If col = bakcol Then

				If sortflag(col) = -1 Then
					sortflag(col) = 0

				Else
					sortflag(col) = -1
				End If
			End If

			' Corner sorts by type and then by symbol, the first column by type code (5), and the
			' second by padded symbol (6). The third column does not sort. The air-volume and
			' order columns are first copied into scratch column 8.
			Select Case col
				Case 0
					PVT_SpreadSort.SpreadSortkeySet(5, sortflag(col))
					PVT_SpreadSort.SpreadSortkeySet(6, sortflag(col))
				Case 1
					PVT_SpreadSort.SpreadSortkeySet(5, sortflag(col))
				Case 2
					PVT_SpreadSort.SpreadSortkeySet(6, sortflag(col))
				Case 3
					Exit Sub
				Case 4, 5
					Dim i As Integer
					With spdKSelKeitou_Sheet1
						For i = 0 To .RowCount - 1
							' Blank cells become 999999, so unordered rows sort after the ordered
							' ones when the direction flag selects ascending order.
							.Cells(i, 8).Text = IIf(.Cells(i, col - 1).Text = "", 999999, .Cells(i, col - 1).Text)
						Next i
					End With

					PVT_SpreadSort.SpreadSortkeySet(8, sortflag(col))
			End Select

			spdKSelKeitou.SuspendLayout()

			'ソートを行う
			PVT_SpreadSort.SpreadSort()

			spdKSelKeitou.ResumeLayout()


			bakcol = CInt(col)


		End If
		Exit Sub

		'-----------------------------------------------------------------------------
ErrorHandler:
		GBLDebugTrace.TraceBack()
	End Sub


	''' <summary>
	''' Double-clicking a data row runs select or cancel depending on whether that row's system
	''' already has an order. Both commands act on the current grid selection.
	''' </summary>
	Private Sub spdKSelKeitou_CellDoubleClick(ByVal sender As Object, ByVal eventArgs As FarPoint.Win.Spread.CellClickEventArgs) Handles spdKSelKeitou.CellDoubleClick
		On Error GoTo ErrorHandler


		GBLDebugTrace.ZZStart("frmKSelPrnKeito:spdKSelKeitou_DblClick")


		If eventArgs.ColumnHeader <> True Then
			'選択順に対してダブルクリック

			Dim nRow As Short
			nRow = spdKSelKeitou_Sheet1.Cells(eventArgs.Row, 7).Text

			If KeitouSelOrder(nRow) = 0 Then
				'━選択
				'有効なら選択処理へ
				cmdSel_Click(cmdSel, New System.EventArgs())
			Else
				'━解除
				'有効なら解除処理へ
				cmdSelCANCEL_Click(cmdSelCancel, New System.EventArgs())
			End If

		End If

		Exit Sub

		'-----------------------------------------------------------------------------
ErrorHandler:
		GBLDebugTrace.TraceBack()

	End Sub

	''' <summary>
	''' Enables the popup items for the right-clicked rows. A multi-row selection enables both
	''' select and cancel. A single row is first made the selection if it was not selected, and then
	''' only the item that applies to its current order is enabled.
	''' </summary>
	Private Sub _RightClick(ByVal eventSender As System.Object, ByVal eventArgs As FarPoint.Win.Spread.CellClickEventArgs)
		Dim row As Long

		row = eventArgs.Row


		On Error GoTo ErrorHandler

		GBLDebugTrace.ZZStart("frmKSelPrnKeitou: spdKSelKeitou_RightClick ")

		Dim nRow As Short

		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
			If eventArgs.ColumnHeader = True Then Exit Sub

			Dim spdinfo As AppUtilForDotNet.getSelModeInfo = New AppUtilForDotNet.getSelModeInfo(spdKSelKeitou_Sheet1)
			If spdinfo.SelModeSelCount > 1 Then '選択されたセルが範囲指定だっら
				PopupKPrnKeito_Select0.Enabled = True
				PopupKPrnKeito_Select1.Enabled = True
			Else
				If spdKSelKeitou_Sheet1.IsSelected(eventArgs.Row, 0) = False Then '今クリックした場所が選択されていない場所なら選択しなおし
					spdKSelKeitou_Sheet1.ClearSelection()
					spdKSelKeitou_Sheet1.SetActiveCell(eventArgs.Row, 0)
					spdKSelKeitou_Sheet1.AddSelection(eventArgs.Row, 0, 1, spdKSelKeitou_Sheet1.ColumnCount)
				End If

				nRow = spdKSelKeitou_Sheet1.Cells(row, 7).Text '添字を取り出す

				If KeitouSelOrder(nRow) = 0 Then
					PopupKPrnKeito_Select0.Enabled = True
					PopupKPrnKeito_Select1.Enabled = False
				Else
					PopupKPrnKeito_Select0.Enabled = False
					PopupKPrnKeito_Select1.Enabled = True
				End If

			End If
		End If
		Exit Sub

		'-----------------------------------------------------------------------------
ErrorHandler:
		GBLDebugTrace.TraceBack()

	End Sub


	''' <summary>
	''' Clicks are handled only outside edit mode; right clicks go to the popup logic and other
	''' clicks to header sorting.
	''' </summary>
	Private Sub spdKSelKeitou_CellClick(ByVal sender As Object, ByVal eventArgs As FarPoint.Win.Spread.CellClickEventArgs) Handles spdKSelKeitou.CellClick
		GBLDebugTrace.ZZEnt("spdKSelKeitou_CellClick")

		If spdKSelKeitou.EditMode = False Then
			If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
				Call _RightClick(sender, eventArgs)
			Else
				Call _ClickEvent(sender, eventArgs)
			End If
		End If
		GBLDebugTrace.ZZExit("spdKSelKeitou_CellClick")

	End Sub

	''' <summary>
	''' Each popup item runs the matching command button handler, chosen by the sender.
	''' </summary>
	Private Sub PopupKPrnKeito_Select_Click(sender As Object, e As EventArgs) Handles PopupKPrnKeito_Select2.Click, PopupKPrnKeito_Select1.Click, PopupKPrnKeito_Select0.Click
		If sender Is PopupKPrnKeito_Select0 Then
			cmdSel_Click(cmdSel, New System.EventArgs())
		ElseIf sender Is PopupKPrnKeito_Select1 Then
			cmdSelCANCEL_Click(cmdSelCancel, New System.EventArgs())
		ElseIf sender Is PopupKPrnKeito_Select2 Then
			cmdSelALL_Click(cmdSelAll, New System.EventArgs())
		End If
	End Sub

	Private Sub spdKSelKeitou_SelectionChanged(sender As Object, eventArgs As FarPoint.Win.Spread.SelectionChangedEventArgs) Handles spdKSelKeitou.SelectionChanged
		GBLDebugTrace.ZZEnt("spdKSelKeitou_SelectionChanged")

		' Keeps KeitouSel/MaxSel in step with the grid selection, using column 7 as the system
		' index; the select and cancel commands read these two and then reset MaxSel.
		AppUtilForDotNet.UpDateSelOrderArray(Me.spdKSelKeitou, KeitouSel, MaxSel, 7)

		GBLDebugTrace.ZZExit("spdKSelKeitou_SelectionChanged")

	End Sub
End Class
