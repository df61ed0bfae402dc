' Shows candidate rated-output values in vaSpread1, one candidate per column, and copies the
' chosen column into the active row of frmKankiNo10's table. OK, Enter and a data-cell
' double-click each run SetNum for the active column, recolour through spdSub.spdDrawColor,
' refocus the grid and close the form. The close button only recolours and closes. FormLoad scales
' for DPI once, draws the grid, renders the unit label bitmap and lays out the spreads.
' Activate_Renamed resets the active cell and the double-click flag that LeaveCell checks.
Option Strict Off
Option Explicit On

Friend Class frmKRHG
	Inherits System.Windows.Forms.Form
	
	'*********************************************************************************
	'機能
	'　　　発電機定格出力情報の選択を行うフォーム
	'返り値
	' 　　　なし
	'機能説明
	'   　 発電機定格出力情報の選択を行う
	'*********************************************************************************
	
	Dim FrmActivateFlag As Short 'フォームのActivateイベントを1度だけ行うためのフラグ
	''' <summary>
	''' Rendered once in FormLoad and only copied to the screen by picUNIT_Paint, so repaints never
	''' re-run SmartPrint; any previous bitmap is disposed before a reload replaces it.
	''' </summary>
	Dim PVT_bmp As System.Drawing.Bitmap ''単位描画用
	
	''' <summary>
	''' Set only by a data-cell double-click; LeaveCell consumes it by clearing it and doing nothing
	''' else, and Activate_Renamed also resets it.
	''' </summary>
	Private PVT_DblClicked As Boolean

    'ボタン位置及びフォームの高さを再設定する
    Private Sub Resize_Renamed()
        Dim ScrollHeight As Integer = CInt(System.Windows.Forms.SystemInformation.HorizontalScrollBarHeight * DPIUtil.GBL_DPIFactorY)
        ' Buttons sit under vaSpread0, leaving room for a horizontal scroll bar plus an 8-pixel
        ' gap, all scaled by the vertical DPI factor.
        Dim BtnTop As Integer = CInt(vaSpread0.Top + vaSpread0.Height + ScrollHeight + 8 * DPIUtil.GBL_DPIFactorY)
        cmdOK.Top = BtnTop
        cmdCLOSE.Top = BtnTop
        ' Me.Height - ClientRectangle.Height is the title bar and border size, so adding the
        ' button bottom plus the margin ends the client area just below the buttons.
        Me.Height = CInt(Me.Height - Me.ClientRectangle.Height + BtnTop + cmdOK.Height + 8 * DPIUtil.GBL_DPIFactorY)
    End Sub

	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        'UPGRADE_WARNING: オブジェクト AppMain.GBLDebugTrace.ZZStart に固定のステートメントは含まれていません。
        'UPGRADE_WARNING: オブジェクト AppMain.GBLDebugTrace.TraceBack に固定のステートメントは含まれていません。
        On Error GoTo ZZErrorHandler
        AppMain.GBLDebugTrace.ZZStart("frmKRHG:cmdOK_Click")
		' Writes the selection back before closing; skipping this step is the only difference
		' between OK and the close button.
		Call SetNum(vaSpread1_Sheet1.ActiveColumnIndex)
        Call spdSub.spdDrawColor(vaSpread1, vaSpread1_Sheet1.ActiveColumnIndex + 1, 1, 1, 1, 1)
		vaSpread1.Focus()
		Me.Close()
		Exit Sub
' Reached only on a runtime error, because Exit Sub above keeps the normal path from tracing.
ZZErrorHandler: 
        AppMain.GBLDebugTrace.TraceBack()
    End Sub
	
	Private Sub cmdCLOSE_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCLOSE.Click
        Call spdSub.spdDrawColor(vaSpread1, vaSpread1_Sheet1.ActiveColumnIndex + 1, 1, 1, 1, 1)
		vaSpread1.Focus()
		Me.Close()
	End Sub
	
	Private Sub vaSpread1_CellDoubleClick(ByVal sender As Object, ByVal eventArgs As FarPoint.Win.Spread.CellClickEventArgs) Handles vaSpread1.CellDoubleClick
        With eventArgs
            ' Acts only when both indices are non-negative, i.e. on a data cell, and copies the
            ' active column rather than eventArgs.Column.
            If .Row > -1 And .Column > -1 Then
                Call SetNum(vaSpread1_Sheet1.ActiveColumnIndex)
                Call spdSub.spdDrawColor(vaSpread1, vaSpread1_Sheet1.ActiveColumnIndex + 1, 1, 1, 1, 1)
                vaSpread1.Focus()
                ' The flag is set before Close so that the LeaveCell raised by closing neither
                ' recolours nor cancels. Activate_Renamed clears it again.
                PVT_DblClicked = True
                Me.Close()
            End If
        End With
    End Sub
	
	Private Sub vaSpread1_KeyDown(ByVal sender As Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles vaSpread1.KeyDown
        Dim KeyCode As System.Windows.Forms.Keys = eventArgs.KeyCode
        Select Case KeyCode
            ' Enter commits just like OK, but without the trace and error-handler wrapper.
            Case System.Windows.Forms.Keys.Enter
                Call SetNum(vaSpread1_Sheet1.ActiveColumnIndex)
                Call spdSub.spdDrawColor(vaSpread1, vaSpread1_Sheet1.ActiveColumnIndex + 1, 1, 1, 1, 1)
                vaSpread1.Focus()
                Me.Close()
        End Select
    End Sub
	
	Private Sub vaSpread1_LeaveCell(ByVal sender As Object, ByVal eventArgs As FarPoint.Win.Spread.LeaveCellEventArgs) Handles vaSpread1.LeaveCell
        With eventArgs
            If PVT_DblClicked Then
                PVT_DblClicked = False
            Else
                ' A move to a valid cell recolours using the old and new columns, converted to the
                ' 1-based numbering spdDrawColor takes. A move to a negative index is cancelled,
                ' so the selection stays on a data cell.
                If .NewColumn > -1 And .NewRow > -1 Then
                    Call spdSub.spdDrawColor(vaSpread1, .Column + 1, 1, .NewColumn + 1, 1, 1)
                Else
                    .Cancel = True
                End If
            End If
        End With
    End Sub
	
	''' <summary>
	''' Copies rows 0 to 2 of the candidate column into columns 1 to 3 of frmKankiNo10's active row,
	''' calling EditTable after each cell with a 1-based column and row. For example, cnt = 1 reads
	''' vaSpread1 row 0, writes spdTable column 1, then calls EditTable(2, row + 1).
	''' </summary>
	Private Sub SetNum(ByRef Col As Integer)

        Dim strval As String
        Dim row As Integer
        Dim cnt, TmpCnt As Integer

        row = frmKankiNo10.spdTable_Sheet1.ActiveRowIndex

        ' Layout is suspended across the three writes and EditTable calls and resumed afterwards,
        ' so the table relays out once.
        frmKankiNo10.spdTable.SuspendLayout()
        For cnt = 1 To 3
            strval = vaSpread1_Sheet1.Cells(cnt - 1, Col).Text
            TmpCnt = cnt + 1
            frmKankiNo10.spdTable_Sheet1.Cells(row, TmpCnt - 1).Text = strval
            Call frmKankiNo10.EditTable(TmpCnt, row + 1)
        Next
        frmKankiNo10.spdTable.ResumeLayout()
	End Sub
	
	Public Sub Activate_Renamed()
		'表示されているシートの先頭セルをアクティブセルにする
		vaSpread1_Sheet1.SetActiveCell(0, 0)
        PVT_DblClicked = False   'ダブルクリックフラグ
	End Sub
	
	Public Sub FormLoad()

        ' PVTDPIResize keeps repeated FormLoad calls on the same instance from scaling the
        ' controls a second time.
        If PVTDPIResize = False Then Call DPIUtil.AllResizeByDPI(Me, True) : PVTDPIResize = True
        FrmActivateFlag = 0
        ''ＳＰＲセルを選択状態にする(ダイアログに戻った時の表示のため)
        vaSpread1.RetainSelectionBlock = True
        '**********作表******************************************
        vaSpread1_Sheet1.HorizontalGridLine = New FarPoint.Win.Spread.GridLine(CType(3, FarPoint.Win.Spread.GridLineType), Color.Black)
        vaSpread1_Sheet1.VerticalGridLine = New FarPoint.Win.Spread.GridLine(CType(3, FarPoint.Win.Spread.GridLineType), Color.Black)
        'UPGRADE_WARNING: オブジェクト vaSpread1_Sheet1.ActiveCell() の解決により、いくつかのプロパティが失われる可能性があります。
        vaSpread1_Sheet1.SetActiveCell(0, 0)
        'データ出力及び入力時背景色設定
        Call spdSub.spdDrawColor(vaSpread1, 1, 1, 1, 1, 1)
        '空気量単位作表
        If PVT_bmp IsNot Nothing Then PVT_bmp.Dispose()
        ' The bitmap takes picUNIT's current size, so it is built after the DPI scaling above.
        PVT_bmp = New Bitmap(picUNIT.Width, picUNIT.Height)
        Dim GR As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(PVT_bmp)
        Call SmartPrint_.SmartPrint("[m^3@/h]", picUNIT, GR, New System.Drawing.Font("ＭＳ Ｐ明朝", 11), SmartPrint_.PrintMode.PrintNormal)
        picUNIT.BorderStyle = System.Windows.Forms.BorderStyle.None
        picUNIT.BringToFront()
        GR.Dispose()
        picUNIT.Invalidate()
        ''カーソルをカスタムに設定
        Call setSPDDefaultCursor(vaSpread0)
        Call setSPDDefaultCursor(vaSpread1)
        'クリップボードを無効
        Call setSPDInputMap(vaSpread0)
        Call setSPDInputMap(vaSpread1)
        'フォームの幅・高さをもとに、フォーム上のコントロールのサイズ及び位置を再設定する
        Call ResizeControl()
        Call AppUtilForDotNet.spdInitFor5_0J(Me, Me.Name)
    End Sub

    ''DPIサイズ反映による再描画
    Private PVTDPIResize As Boolean = False
    ''DPIサイズ反映による再描画
    Private Sub picUNIT_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles picUNIT.Paint
        If PVT_bmp IsNot Nothing Then e.Graphics.DrawImage(PVT_bmp, 0, 0, PVT_bmp.Width, PVT_bmp.Height)
    End Sub

    '''Formサイズ変更時
    Private Sub frmKRHG_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        On Error GoTo ZZErrorHandler
        AppMain.GBLDebugTrace.ZZStart("frmKRHG_Resize")

        ' Skips layout while minimized, when Me.Width no longer reflects the normal size.
        If Me.WindowState = System.Windows.Forms.FormWindowState.Minimized Then Exit Sub
        'フォームの幅・高さをもとに、フォーム上のコントロールのサイズ及び位置を再設定する
        Call ResizeControl()
        Exit Sub
ZZErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub

    Private Sub ResizeControl()
        On Error GoTo ZZErrorHandler
        AppMain.GBLDebugTrace.ZZStart("ResizeControl")

        Dim spdLeft, spdWidth As Integer
        Dim fWidth As Integer

        Dim spdDataWidth As Integer
        Dim hospdGyoChk As Integer

        'フォームの幅・高さ(該当Spreadの基本幅・高さ)をもとに、Spread上のコントロールのサイズ及び位置を定義

        '現在のワークエリア幅(右確認BUTTON+指定Spreadの幅+右側隙間を減じたもの）
        fWidth = Me.Width - CInt(12 * DPIUtil.GBL_DPIFactorX) - vaSpread0.Width - CInt(5 * DPIUtil.GBL_DPIFactorX)
        'Spreadの表示幅（カラム幅＊カラム数）
        spdDataWidth = CInt(vaSpread1_Sheet1.Columns.Default.Width * DPIUtil.GBL_DPIFactorX) * vaSpread1_Sheet1.ColumnCount

        ' Example at DPI factor 1, with vaSpread0 width 120, column width 80 and 3 columns. For
        ' Me.Width 600: fWidth = 463 and data width = 240, so vaSpread1 is 242 wide and spdLeft =
        ' (468 - 242) / 2 + 2 = 115. For Me.Width 300: fWidth = 163, so Int(163 / 80) = 2 whole
        ' columns fit, spdWidth = 162 and spdLeft = 6.
        If fWidth < spdDataWidth Then
            '指定Spreadの表示幅(現在のワークエリア幅をカラム幅で除した数を表示する)
            hospdGyoChk = Int(fWidth / CInt(vaSpread1_Sheet1.Columns.Default.Width * DPIUtil.GBL_DPIFactorX))
            'Spreadの表示幅(表示ｈｐｓｄ幅＋罫線幅＋unkuk)
            spdWidth = CInt(vaSpread1_Sheet1.Columns.Default.Width * DPIUtil.GBL_DPIFactorX) * hospdGyoChk + (2 * DPIUtil.GBL_DPIFactorX)
            '指定Spreadの左座標
            spdLeft = 6 * DPIUtil.GBL_DPIFactorX
        Else
            'Spreadの表示幅(表示ｈｐｓｄ幅＋罫線幅＋unkuk)
            spdWidth = (CInt(vaSpread1_Sheet1.Columns.Default.Width * DPIUtil.GBL_DPIFactorX) * vaSpread1_Sheet1.ColumnCount) + (2 * DPIUtil.GBL_DPIFactorX)

            '指定Spreadの左座標
            spdLeft = (((Me.Width - CInt(12 * DPIUtil.GBL_DPIFactorX) - vaSpread0.Width) - spdWidth) / 2) + CInt(2 * DPIUtil.GBL_DPIFactorX)
        End If

        '設定を反映する
        Call vaSpread0.SetBounds(spdLeft, 0, 0, 0, BoundsSpecified.X)
        ' BoundsSpecified.X moves only the left edge. picUNIT sits 107 scaled pixels right of
        ' vaSpread0's left edge, over it because of BringToFront in FormLoad. vaSpread1 also
        ' receives its computed width.
        Call picUNIT.SetBounds(spdLeft + CInt(107 * DPIUtil.GBL_DPIFactorX), 0, 0, 0, BoundsSpecified.X)
        Call vaSpread1.SetBounds(spdLeft + vaSpread0.Width, 0, spdWidth, 0, BoundsSpecified.X Or BoundsSpecified.Width)
        Exit Sub
ZZErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub
End Class
