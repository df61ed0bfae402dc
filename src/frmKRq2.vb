' Implements a picker form: the user chooses a cell in vaSpread2 by double-click, Enter or OK, and
' the chosen text is written into frmKankiNo11's table. All three paths go through SetNum and then
' close the form. Clicks on headers are cancelled, and moving between cells recolors the grid.
' FormLoad sets up the grid, and the Activated event calls FormActivated only while
' PVT_IsExecActivated is false.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Friend Class frmKRq2
    Inherits System.Windows.Forms.Form

    '
    ' q2選択画面
    '

    Private FrmActivateFlag As Short

    ''' <summary>
    ''' Reads the text at (Row, Col) and writes it to zero-based column 5 of frmKankiNo11's active
    ''' row. EditTable is then called with 1-based coordinates, so for active row 2 the call is
    ''' EditTable(6, 3).
    ''' </summary>
    Private Sub SetNum(ByRef Col As Integer, ByRef Row As Integer)
        Dim wk_Row As Integer
        Dim strVal As String
        Dim wk_Col As Integer

        wk_Row = frmKankiNo11.spdTable_Sheet1.ActiveRowIndex
        strVal = vaSpread2_Sheet1.Cells.Item(Row, Col).Text
        wk_Col = 5
        frmKankiNo11.spdTable_Sheet1.Cells.Item(wk_Row, wk_Col).Text = strVal
        frmKankiNo11.EditTable((wk_Col + 1), (wk_Row + 1))

    End Sub

    Private Sub vaSpread2_CellClick(ByVal sender As Object, ByVal eventArgs As FarPoint.Win.Spread.CellClickEventArgs) Handles vaSpread2.CellClick
        On Error GoTo ErrorHandler
        Call AppMain.GBLDebugTrace.ZZStart("frmKRq2:vaSpread2_CellClick")

        With eventArgs

            ' 列，行ヘッダーをクリック
            If .ColumnHeader Or .RowHeader Then
                ' Cancelling here means a header click never changes the grid's selection.
                .Cancel = True
                Exit Sub
            End If

        End With

ProcExit:
        '後始末
        Exit Sub

ErrorHandler:
        Call AppMain.GBLDebugTrace.TraceBack()

    End Sub

    Private Sub vaSpread2_CellDoubleClick(ByVal sender As Object, ByVal eventArgs As FarPoint.Win.Spread.CellClickEventArgs) Handles vaSpread2.CellDoubleClick
        On Error GoTo ErrorHandler
        Call AppMain.GBLDebugTrace.ZZStart("frmKRq2:vaSpread2_DblClick")

        With eventArgs

            ' 列，行ヘッダーをクリック
            If .ColumnHeader Or .RowHeader Then
                .Cancel = True
                Exit Sub
            End If

            ' 取得位置にｾｯﾄ
            SetNum(.Column, .Row)
            vaSpread2.Focus()
            Me.Close()

        End With

ProcExit:
        '後始末
        Exit Sub

ErrorHandler:
        Call AppMain.GBLDebugTrace.TraceBack()

    End Sub

    Private Sub vaSpread2_KeyDown(ByVal sender As Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles vaSpread2.KeyDown

        ' Enter commits the active cell, the same way as cmdOK, and then closes the form.
        If eventArgs.KeyCode = System.Windows.Forms.Keys.Return Then
            ' Enterキー押下された時

            ' 取得位置にｾｯﾄ
            SetNum(vaSpread2_Sheet1.ActiveColumnIndex, vaSpread2_Sheet1.ActiveRowIndex)
            vaSpread2.Focus()
            Me.Close()
        End If
    End Sub

    Private Sub vaSpread2_LeaveCell(ByVal sender As Object, ByVal eventArgs As FarPoint.Win.Spread.LeaveCellEventArgs) Handles vaSpread2.LeaveCell
        ' A move is accepted only when both new indices are non-negative. spdDrawColor receives
        ' the old and new positions converted to 1-based, so a move from (0,0) to (2,1) passes 1,
        ' 1, 3, 2. Any other move is cancelled.
        If eventArgs.NewColumn >= 0 And eventArgs.NewRow >= 0 Then
            '行移動がある場合
            '結果セル色付け
            spdSub.spdDrawColor(vaSpread2, eventArgs.Column + 1, eventArgs.Row + 1, eventArgs.NewColumn + 1, eventArgs.NewRow + 1, 0)
        Else
            eventArgs.Cancel = True
        End If

    End Sub

    Public Sub FormActivated()
        ' The first call only focuses the grid. Later calls also select frmKankiNo11's whole
        ' active row, starting at column 0 and spanning ColumnCount columns.
        If FrmActivateFlag = 0 Then
            vaSpread2.Focus()
            FrmActivateFlag = 1
        Else
            frmKankiNo11.spdTable_Sheet1.AddSelection(frmKankiNo11.spdTable_Sheet1.ActiveRowIndex, 0, 1, frmKankiNo11.spdTable_Sheet1.ColumnCount)
            vaSpread2.Focus()
        End If
    End Sub

    Public Sub FormLoad()

        ' The flag lets DPI scaling run only once per instance, even if FormLoad runs again.
        If PVTDPIResize = False Then
            DPIUtil.AllResizeByDPI(Me, True)
            PVTDPIResize = True
        End If

        ' Resetting the flag makes the next FormActivated take its first-activation branch.
        FrmActivateFlag = 0
        vaSpread2.BringToFront()
        Label1.BringToFront()
        Label2.BringToFront()
        vaSpread2.RetainSelectionBlock = True

        vaSpread2_Sheet1.HorizontalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Flat, System.Drawing.Color.Black)
        vaSpread2_Sheet1.VerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Flat, System.Drawing.Color.Black)

        ' 結果セル色付け
        spdSub.spdDrawColor(vaSpread2, 1, 1, 1, 1, 0)

        ' 選択位置
        vaSpread2_Sheet1.SetActiveCell(0, 0)

        '指定セルのカーソルを標準カーソル
        AppUtilForDotNet.setSPDDefaultCursor(vaSpread2)

        '指定セルをTABキーでのフォーカス移動候補からはずす
        AppUtilForDotNet.setSPDInputMap(vaSpread2)

        AppUtilForDotNet.spdInitFor5_0J(Me, Me.Name)

    End Sub

    Private Sub cmdCLOSE_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCLOSE.Click
        vaSpread2.Focus()
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        On Error GoTo ErrorHandler
        Call AppMain.GBLDebugTrace.ZZStart("frmKRq2:cmdOK_Click")

        ' 取得位置にｾｯﾄ
        SetNum(vaSpread2_Sheet1.ActiveColumnIndex, vaSpread2_Sheet1.ActiveRowIndex)
        vaSpread2.Focus()
        Me.Close()

ProcExit:
        '後始末
        Exit Sub

ErrorHandler:
        Call AppMain.GBLDebugTrace.TraceBack()

    End Sub

    ''' <summary>
    ''' Once this is true, Activated no longer calls FormActivated. Other code can clear it through
    ''' gblsExecActivated so the next activation runs FormActivated again.
    ''' </summary>
    Private PVT_IsExecActivated As Boolean

    Public Property gblsExecActivated() As Boolean
        Get
            Return PVT_IsExecActivated
        End Get
        Set(ByVal Value As Boolean)
            PVT_IsExecActivated = Value
        End Set
    End Property

    Private Sub frmKRq2_Activated(ByVal EventSender As System.Object, ByVal EventArgs As System.EventArgs) Handles MyBase.Activated
        If Not PVT_IsExecActivated Then
            PVT_IsExecActivated = True
            FormActivated()
        End If
    End Sub

    ''' <summary>
    ''' This field is initialised to False when the form is constructed, before FormLoad reads it.
    ''' </summary>
    Dim PVTDPIResize As Boolean = False

End Class
