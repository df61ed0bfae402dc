' A dialog lists systems in a spreadsheet grid, lets the user sort it by clicking column headers,
' and shows a fixed airflow-unit label drawn into an off-screen bitmap. FormLoad must run before
' the form is used: it applies the DPI scaling once, resets the sort state, builds the label
' bitmap that picUNIT_Paint later draws, and creates the SpreadSortClass that the click handler
' feeds sort keys to. The resize handler and FormLoad both call ResizeControl to fit the grid
' height to the window. On closing, the grid is cut back to 16 rows and cleared so the next load
' starts empty.
Option Strict Off
Option Explicit On

Friend Class frmKDispKeitou
	Inherits System.Windows.Forms.Form
    'ソート（昇順，降順の選択用)
    Private sortflag(4) As Short
	''' <summary>
	''' Header column (1 to 4, or 0 for the corner) of the previous sort click; -1 after FormLoad so
	''' the first click never counts as a repeat.
	''' </summary>
	Private bakcol As Integer
	Private PVT_bmp As System.Drawing.Bitmap 'スケール表示用
	Private PVT_SpreadSort As SpreadSortClass
	Private Sub cmdItiranCLOSE_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdItiranCLOSE.Click
		
		Me.Close()
	End Sub
	''' <summary>
	''' Can be called again on the same instance; the guard, the flag resets and the bitmap disposal
	''' below make a repeated call rebuild state rather than stack it.
	''' </summary>
	Public Sub FormLoad()

        ' Controls are scaled only on the first call, so later calls do not scale positions and
        ' sizes twice.
        If Not PVTDPIResize Then
            DPIUtil.AllResizeByDPI(Me, True) '2020/07/02
            PVTDPIResize = True
        End If

        '-------------------------------------------------------------------------------
        'リサイズを行う（コントロールの配置換えのため）
        '-------------------------------------------------------------------------------
        Me.Width = 472 * DPIUtil.GBL_DPIFactorX
        Me.Height = 410 * DPIUtil.GBL_DPIFactorY
        '-------------------------------------------------------------------------------
        'ソート用変数初期化
        '-------------------------------------------------------------------------------
        Dim i As Short
        ' Slot 0, used for the corner click, is reset too.
        For i = 0 To 4
            sortflag(i) = -1
        Next i
        ' With bakcol at -1, the first header click after loading sorts with the flag left at -1.
        bakcol = -1
        If PVT_bmp IsNot Nothing Then PVT_bmp.Dispose()
        ' The bitmap is sized from picUNIT after the DPI scaling above, so the label fills the
        ' scaled picture box.
        PVT_bmp = New System.Drawing.Bitmap(picUNIT.Width, picUNIT.Height)
        Dim gr As System.Drawing.Graphics = Graphics.FromImage(PVT_bmp)
        Using fnt As New Font("ＭＳ Ｐ明朝", 11.0!)
            SmartPrint_.SmartPrint("[m^3@/h]", picUNIT, gr, fnt, 5)
        End Using
        picUNIT.BorderStyle = System.Windows.Forms.BorderStyle.None
        picUNIT.BringToFront()
        gr.Dispose()
        picUNIT.Invalidate()

        Call setSPDDefaultCursor(spdKSelKeitou)

        ' Sort keys set in the click handler accumulate in this object until SpreadSort applies
        ' them.
        PVT_SpreadSort = New SpreadSortClass(spdKSelKeitou_Sheet1, True)
        ResizeControl()
        spdInitFor5_0J(Me, Me.Name)

    End Sub
	
	
    Private Sub frmKDispKeitou_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        With Me.spdKSelKeitou_Sheet1
            ' The row count is set before ClearRange, so the range cleared is exactly these 16
            ' rows.
            .RowCount = 16
        End With
        spdKSelKeitou.SuspendLayout()
        With spdKSelKeitou_Sheet1
            .ClearRange(0, 0, spdKSelKeitou_Sheet1.RowCount, spdKSelKeitou_Sheet1.ColumnCount, True)
        End With
        spdKSelKeitou.ResumeLayout()
    End Sub

    ''' <summary>
    ''' Errors inside this handler go to the trace routine and the sort is abandoned without a
    ''' message.
    ''' </summary>
    Private Sub spdKSelKeitou_CellClick(ByVal sender As Object, ByVal eventArgs As FarPoint.Win.Spread.CellClickEventArgs) Handles spdKSelKeitou.CellClick
        Dim col As Integer
        Dim row As Integer
        Dim Info(1) As FarPoint.Win.Spread.SortInfo

        '------------------------------------------------------------
        '   列ヘッダのクリックでソート
        '------------------------------------------------------------
        On Error GoTo CLICK_ERR
        GBLDebugTrace.ZZStart("frmKDispKeitou:spdKSelKeitou_Click")

        ' col is one-based, so the col < 5 test below accepts only the first four grid columns,
        ' plus the corner.
        col = eventArgs.Column + 1
        row = eventArgs.Row

        '列ヘッダーのときの処理
        'ソートキーの設定
        If (eventArgs.ColumnHeader = True And col < 5) Then
            If eventArgs.ColumnHeader = True And eventArgs.RowHeader = True Then  'コーナーをクリックしたとき
                col = 0
            End If

            Select Case col
                Case = 0  '排
                    ' The flag flips between -1 and 0 only on a repeated click of the same header.
                    ' For example, clicking col 3 twice sorts with -1 and then 0. Clicking col 3,
                    ' then col 1, then col 3 again reuses 0, because each column keeps its own
                    ' flag.
                    If (col = bakcol) Then
                        If sortflag(col) = -1 Then
                            sortflag(col) = 0
                        Else
                            sortflag(col) = -1
                        End If
                    End If
                    ' The corner sets keys 5 and 6 together, the same keys that col 1 and col 2
                    ' set separately, both with the corner's own flag.
                    PVT_SpreadSort.SpreadSortkeySet(5, (sortflag(col)))
                    PVT_SpreadSort.SpreadSortkeySet(6, (sortflag(col)))
                Case = 1  '系統記号
                    If (col = bakcol) Then
                        If sortflag(col) = -1 Then
                            sortflag(col) = 0
                        Else
                            sortflag(col) = -1
                        End If
                    End If
                    PVT_SpreadSort.SpreadSortkeySet(5, (sortflag(col)))
                Case = 2  '系統名称
                    If (col = bakcol) Then
                        If sortflag(col) = -1 Then
                            sortflag(col) = 0
                        Else
                            sortflag(col) = -1
                        End If
                    End If
                    PVT_SpreadSort.SpreadSortkeySet(6, (sortflag(col)))
                Case = 3  '系統風量
                    If (col = bakcol) Then
                        If sortflag(col) = -1 Then
                            sortflag(col) = 0
                        Else
                            sortflag(col) = -1
                        End If
                    End If
                    ' For cols 3 and 4, the key index is col - 1, which equals the zero-based
                    ' column that was clicked.
                    PVT_SpreadSort.SpreadSortkeySet(col - 1, (sortflag(col)))
                Case = 4  '所属室数
                    If (col = bakcol) Then
                        If sortflag(col) = -1 Then
                            sortflag(col) = 0
                        Else
                            sortflag(col) = -1
                        End If
                    End If
                    PVT_SpreadSort.SpreadSortkeySet(col - 1, (sortflag(col)))
            End Select
            spdKSelKeitou.SuspendLayout()
            PVT_SpreadSort.SpreadSort()
            spdKSelKeitou.ResumeLayout()
            ' Recorded only after a sort, so clicks outside the sortable headers do not change
            ' which column counts as repeated.
            bakcol = col
        End If


        Exit Sub
CLICK_ERR:
        GBLDebugTrace.TraceBack()
    End Sub

    Private Sub picUNIT_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles picUNIT.Paint
        'UPGRADE_WARNING: PaintEventArgs のプロパティ e.Graphics には新しい動作があります。 6BA9B8D2-2A32-4B6E-8D36-44949974A5B4
        If PVT_bmp IsNot Nothing Then
            ' The bitmap is drawn at its own size from the top-left, so nothing appears until
            ' FormLoad has created it.
            e.Graphics.DrawImage(PVT_bmp, 0, 0, PVT_bmp.Width, PVT_bmp.Height)
        End If
    End Sub

    Private PVTDPIResize As Boolean = False '2020/07/02

    Private Sub frmKDispKeitou_Resize(sender As Object, e As System.EventArgs) Handles MyBase.Resize
        On Error GoTo RESIZE_ERR
        GBLDebugTrace.ZZStart("frmKDispKeitou_Resize")

        ResizeControl()
        Exit Sub
RESIZE_ERR:
        GBLDebugTrace.TraceBack()
    End Sub
    Private Sub ResizeControl()
        On Error GoTo RESIZE_ERR
        GBLDebugTrace.ZZStart("ResizeControl")

        If Me.WindowState = System.Windows.Forms.FormWindowState.Minimized Then
            Exit Sub
        End If

        ' The grid height follows the window, leaving 90 DPI-scaled pixels of the client area free
        ' below it; minimized windows are skipped because their client size is not usable.
        Call gResizeSpreadV(spdKSelKeitou, Me.ClientSize.Height - (90 * DPIUtil.GBL_DPIFactorY))
        Exit Sub
RESIZE_ERR:
        GBLDebugTrace.TraceBack()
    End Sub
End Class
