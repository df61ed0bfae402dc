' Lets the user pick a value from the lookup grid vaSpread2 and copies it into column 3 of the
' active row in frmKankiNo11's table, then closes the form. Double-click, Enter and OK all pass
' the chosen 0-based column and row to SetNum, which writes the text and asks EditTable to process
' the cell. FormLoad must run first: it sizes the form for DPI once and prepares the grid.
' Activated runs FormActivated only while the flag exposed by gblsExecActivated is False.
Option Strict Off
Option Explicit On

Friend Class frmKRq1
    Inherits System.Windows.Forms.Form
    '機関排気消音器の表面放熱量 ｑ１

    Private FrmActivateFlag As Short
    Private PVT_IsExecActivated As Boolean

    Private Sub vaSpread2_CellClick(ByVal sender As Object, ByVal eventArgs As FarPoint.Win.Spread.CellClickEventArgs) Handles vaSpread2.CellClick

        On Error GoTo vaSpread2_CellClick_Error

        AppMain.GBLDebugTrace.ZZStart("frmKRq1:vaSpread2_CellClick")
        ' Header clicks are cancelled so that only data cells can be chosen.
        If eventArgs.ColumnHeader Or eventArgs.RowHeader Then
            eventArgs.Cancel = True
            Return
        End If

        Return

vaSpread2_CellClick_Error:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub

    Private Sub vaSpread2_CellDoubleClick(ByVal sender As Object, ByVal eventArgs As FarPoint.Win.Spread.CellClickEventArgs) Handles vaSpread2.CellDoubleClick
        On Error GoTo L_vaSpred1_DblClick

        AppMain.GBLDebugTrace.ZZStart("frmKRq1:vaSpread2_DblClick")
        'SpreadのアクティブセルのColumn序数、 Row序数を退避
        If eventArgs.ColumnHeader Or eventArgs.RowHeader Then
            eventArgs.Cancel = True
            Return
        End If

        ' A double-click commits the clicked cell immediately, with no separate OK step.
        Call SetNum(eventArgs.Column, eventArgs.Row)
        vaSpread2.Focus()
        Call Me.Close()

        Return

L_vaSpred1_DblClick:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub

    Private Sub vaSpread2_KeyDown(ByVal sender As Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles vaSpread2.KeyDown
        If eventArgs.KeyCode = System.Windows.Forms.Keys.Enter Then
            ' Enter commits the active cell, the same as the OK button.
            Call SetNum(vaSpread2_Sheet1.ActiveColumnIndex, vaSpread2_Sheet1.ActiveRowIndex)
            vaSpread2.Focus()
            Call Me.Close()
        End If
    End Sub

    Private Sub vaSpread2_LeaveCell(ByVal sender As Object, ByVal eventArgs As FarPoint.Win.Spread.LeaveCellEventArgs) Handles vaSpread2.LeaveCell
        ' A move to a negative index (off the sheet) is cancelled. Otherwise the colours are
        ' redrawn with 1-based positions: moving from (col 0, row 0) to (col 1, row 2) passes 1,
        ' 1, 2, 3.
        If eventArgs.NewColumn >= 0 And eventArgs.NewRow >= 0 Then
            ' 色初期化
            Call spdSub.spdDrawColor(vaSpread2, eventArgs.Column + 1, eventArgs.Row + 1, eventArgs.NewColumn + 1, eventArgs.NewRow + 1, 0)
        Else
            eventArgs.Cancel = True
        End If
    End Sub


    Private Sub SetNum(ByRef Col As Integer, ByRef Row As Integer)
        Dim sRow As Integer
        Dim sCol As Integer
        Dim strDATA As String

        sRow = frmKankiNo11.spdTable_Sheet1.ActiveRowIndex
        ' The cell text is copied as it stands, with no parsing, so an empty cell writes an empty
        ' string.
        strDATA = vaSpread2_Sheet1.Cells(Row, Col).Text

        sCol = 3    'ｑ1
        frmKankiNo11.spdTable_Sheet1.Cells(sRow, sCol).Text = strDATA
        ' EditTable takes 1-based indices. For active row 4 this calls EditTable(4, 5).
        Call frmKankiNo11.EditTable(sCol + 1, sRow + 1)
    End Sub

    Sub FormActivated()

        If FrmActivateFlag = 0 Then
            vaSpread2.Focus()
            FrmActivateFlag = 1
        Else
            ' Selects one whole row, from column 0 across every column of the table.
            frmKankiNo11.spdTable_Sheet1.AddSelection(frmKankiNo11.spdTable_Sheet1.ActiveRowIndex, 0, 1, frmKankiNo11.spdTable_Sheet1.ColumnCount)
            vaSpread2.Focus()
        End If
    End Sub

    Private Sub frmKRq1_Activated(ByVal EventSender As System.Object, ByVal EventArgs As System.EventArgs) Handles MyBase.Activated
        ' Once the flag is set, later activations do nothing until another caller resets it.
        If PVT_IsExecActivated Then
            Exit Sub
        End If
        PVT_IsExecActivated = True
        Call Me.FormActivated()
    End Sub

    Private PVTDPIResize As Boolean = False

    Sub FormLoad()
        ' The DPI resize runs only once per instance, so calling FormLoad again does not scale the
        ' controls twice.
        If PVTDPIResize = False Then
            'DPI設定にあわせて、フォームコントロール等のサイズを設定する Call Me.Hide() してから行うこと
            Call DPIUtil.AllResizeByDPI(Me, True)
            PVTDPIResize = True
        End If
        FrmActivateFlag = 0
        vaSpread2.BringToFront()
        Label1.BringToFront()
        Label2.BringToFront()
        '-----------------------------------------
        ' セル単位の操作へ変更
        '-----------------------------------------
        vaSpread2.RetainSelectionBlock = True
        '-----------------------------------------

        'グリッド線を表示
        vaSpread2_Sheet1.HorizontalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Lowered, System.Drawing.Color.Black)
        vaSpread2_Sheet1.VerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Lowered, System.Drawing.Color.Black)

        ' 色初期化
        Call spdSub.spdDrawColor(vaSpread2, 1, 1, 1, 1, 0)

        'アクティブセルをセット
        vaSpread2_Sheet1.SetActiveCell(0, 0)

        'デフォルトカーソル設定
        Call AppUtilForDotNet.setSPDDefaultCursor(vaSpread2)
        Call AppUtilForDotNet.setSPDInputMap(vaSpread2)

        'SPD初期化
        Call AppUtilForDotNet.spdInitFor5_0J(Me, Me.Name)
    End Sub

    Private Sub cmdCLOSE_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCLOSE.Click
        vaSpread2.Focus()
        Call Me.Close()
    End Sub

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click

        On Error GoTo cmdOK_Click_Error

        AppMain.GBLDebugTrace.ZZStart("frmKRq1:cmdOK_Click")
        'SpreadのアクティブセルのColumn序数、 Row序数を退避
        Call SetNum(vaSpread2_Sheet1.ActiveColumnIndex, vaSpread2_Sheet1.ActiveRowIndex)
        vaSpread2.Focus()
        Call Me.Close()

        Return

cmdOK_Click_Error:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' Lets other code clear the guard so that the next Activated event runs FormActivated again.
    ''' </summary>
    Public Property gblsExecActivated() As Boolean
        Get
            Return PVT_IsExecActivated
        End Get
        Set(value As Boolean)
            PVT_IsExecActivated = value
        End Set
    End Property
End Class
