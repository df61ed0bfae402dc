' A selection dialog: picking a cell in the vaSpread2 grid copies its text into the active row of
' frmKankiNo11's table and closes the form. Double-click, the Enter key and the OK button each
' route through SetNum and then Close. FormLoad styles both grids and paints a unit label into a
' bitmap that picUNIT_Paint redraws. The Activated event runs FormActivated only while
' gblsExecActivated is False, and that flag is then set to True.
Option Strict Off
Option Explicit On
Friend Class frmKRQG
    Inherits System.Windows.Forms.Form
	'
	' * ﾌｧｲﾙ名     : frmKRQG.frm
	' * 機能       : ガスタービン用４極発電機の空気量QＧの傾向
	' * 作成日     : '96/03/29
	' *--------------------------------------------------------------------
	
	Private FrmActivateFlag As Short
    Private PVT_bmp As Bitmap

    Private PVT_IsExecActivated As Boolean

    ''' <summary>
    ''' Copies the text of the vaSpread2 cell (zero-based Row, Col) into fixed column 10 of the
    ''' active row of frmKankiNo11's table. EditTable is then called with one-based indices, so
    ''' active row 3 becomes EditTable(11, 4).
    ''' </summary>
    Private Sub SetNum(ByRef Col As Integer, ByRef Row As Integer)
        Dim sRow, DCol As Integer
        Dim sNum As String
        sRow = frmKankiNo11.spdTable_Sheet1.ActiveRowIndex

        sNum = vaSpread2_Sheet1.Cells(Row, Col).Text
        DCol = 10
        frmKankiNo11.spdTable_Sheet1.Cells(sRow, DCol).Text = sNum
        frmKankiNo11.EditTable(DCol + 1, sRow + 1)    '上書の為
    End Sub

    ''' <summary>
    ''' Event coordinates are zero-based and go to SetNum unchanged; on an error TraceBack runs and
    ''' the form stays open.
    ''' </summary>
    Private Sub vaSpread2_CellDoubleClick(sender As Object, eventArgs As FarPoint.Win.Spread.CellClickEventArgs) Handles vaSpread2.CellDoubleClick
        On Error GoTo ErrorHandler

        Call GBLDebugTrace.ZZStart("frmKRQG:vaSpread2_DblClick")

        Call SetNum(eventArgs.Column, eventArgs.Row)

        vaSpread2.Focus()
        Me.Close()

        Exit Sub

ErrorHandler:
        Call GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' Enter uses the active cell, as the OK button does, but this handler has no error trap.
    ''' </summary>
    Private Sub vaSpread2_KeyDown(sender As Object, eventArgs As System.Windows.Forms.KeyEventArgs) Handles vaSpread2.KeyDown
        If eventArgs.KeyCode = System.Windows.Forms.Keys.Enter Then
            Call SetNum(vaSpread2_Sheet1.ActiveColumnIndex, vaSpread2_Sheet1.ActiveRowIndex)

            vaSpread2.Focus()
            Me.Close()

        End If

    End Sub
    '-----------------------------------------------------------------------------------
    '   機能説明
    '       セルの移動イベント
    '
    '   戻り値
    '       なし
    '-----------------------------------------------------------------------------------
    Private Sub vaSpread2_LeaveCell(sender As Object, eventArgs As FarPoint.Win.Spread.LeaveCellEventArgs) Handles vaSpread2.LeaveCell
        ' A move to a negative index is cancelled. Otherwise spdDrawColor gets one-based old and
        ' new positions, so moving from (0,0) to column 1 passes 1,1,2,1.
        If eventArgs.NewColumn >= 0 And eventArgs.NewRow >= 0 Then
            Call spdDrawColor(vaSpread2, eventArgs.Column + 1, eventArgs.Row + 1, eventArgs.NewColumn + 1, eventArgs.NewRow + 1, 0)
        Else
            eventArgs.Cancel = True
        End If
    End Sub
    ''' <summary>
    ''' On the first call it only focuses the grid. Later calls also re-select the whole active row
    ''' of frmKankiNo11's table, starting at column 0 and spanning ColumnCount columns.
    ''' </summary>
    Public Sub FormActivated()
        If FrmActivateFlag = 0 Then

            vaSpread2.Focus()

            FrmActivateFlag = 1

        Else
            Call frmKankiNo11.spdTable_Sheet1.AddSelection(frmKankiNo11.spdTable_Sheet1.ActiveRowIndex, 0, 1, frmKankiNo11.spdTable_Sheet1.ColumnCount)
            vaSpread2.Focus()

        End If
    End Sub
    Public Sub FormLoad()
        ' A Boolean compared with Nothing equals False, so DPI scaling runs only on this
        ' instance's first FormLoad.
        If PVTDPIResize = Nothing Then
            AllResizeByDPI(Me, True)
            PVTDPIResize = True
        End If
        ' Resetting the flag makes the next FormActivated take its first-time branch.
        FrmActivateFlag = 0
        vaSpread2.BringToFront()
        vaSpread2.RetainSelectionBlock = True
        vaSpread2_Sheet1.HorizontalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Flat, Color.Black)
        vaSpread2_Sheet1.VerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Flat, Color.Black)
        Dim g As Graphics
        Call spdDrawColor(vaSpread2, 1, 1, 1, 1, 0)
        vaSpread2_Sheet1.SetActiveCell(0, 0)
        'コメント枠の背景色を設定
        '枠のサイズに合ったBITMAP作成
        PVT_bmp = New Bitmap(picUNIT.Width, Me.picUNIT.Height)
        ' The label is drawn once into a bitmap the size of picUNIT. Only the Graphics object is
        ' disposed, and the bitmap is kept so that Paint can redraw it.
        g = Graphics.FromImage(PVT_bmp)
        SmartPrint("[m^3@/min]", picUNIT, g, New Font("ＭＳ Ｐゴシック", 11.0!), 5)
        picUNIT.BorderStyle = System.Windows.Forms.BorderStyle.None
        picUNIT.BringToFront()
        'イメージと文字列をピクチャボックスに合成
        g.Dispose()
        'ピクチャーに再描画
        picUNIT.Invalidate()

        ' Both grids get the same cursor and key mapping.
        Call setSPDDefaultCursor(vaSpread1)
        Call setSPDDefaultCursor(vaSpread2)

        Call setSPDInputMap(vaSpread1)
        Call setSPDInputMap(vaSpread2)

        Call spdInitFor5_0J(Me, Me.Name)

    End Sub
    Private Sub cmdCLOSE_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCLOSE.Click
        vaSpread2.Focus()
        Me.Close()
    End Sub
    '********************************************************************************
    '   名称        : cmdOK_Click
    '   履歴        : 2004/07/08
    '                       - 新規作成
    '********************************************************************************
	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
		On Error GoTo ErrorHandler
		
		Call GBLDebugTrace.ZZStart("frmKRQG:cmdOK_Click")
		
        Call SetNum(vaSpread2_Sheet1.ActiveColumnIndex, vaSpread2_Sheet1.ActiveRowIndex)

        vaSpread2.Focus()
		Me.Close()
		Exit Sub
		
ErrorHandler: 
		Call GBLDebugTrace.TraceBack()
	End Sub

    ''' <summary>
    ''' Nothing is drawn until FormLoad has created the bitmap.
    ''' </summary>
    Private Sub picUNIT_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles picUNIT.Paint
        If PVT_bmp IsNot Nothing Then
            e.Graphics.DrawImage(PVT_bmp, 0, 0, PVT_bmp.Width, PVT_bmp.Height)
        End If
    End Sub

#Region "処理中に画面がチラつく対応用 2014/04/03"

    ''' <summary>表示を開始したかどうか</summary>
    ''' <value>Get：処理中にメインフォームの更新がちらつくかどうかのフラグ</value>
    ''' <value>Set：処理中にメインフォームの更新がちらつかなくする</value>
    Public Property gblsExecActivated() As Boolean
        Get
            Return PVT_IsExecActivated
        End Get
        Set(value As Boolean)
            PVT_IsExecActivated = value
        End Set
    End Property

    ''' <summary>
    ''' 描画制御用
    ''' </summary>
    Private Sub frmKRQG_Activated(ByVal EventSender As Object, ByVal EventArgs As System.EventArgs) Handles Me.Activated

        '処理中の画面チラつき対応
        If gblsExecActivated = False Then
            ' The flag is set before FormActivated, so later Activated events skip it until
            ' gblsExecActivated is set back to False.
            gblsExecActivated = True
            '内部から使用するActivated処理部分
            Call FormActivated()
        End If
    End Sub

#End Region


    ''' <summary>
    ''' Starts False per instance and is set True after the first DPI resize in FormLoad.
    ''' </summary>
    Private PVTDPIResize As Boolean = False
End Class
