' A modal picker that lists rows in a spread and lets the user choose one with OK, Enter or a left
' double-click on a cell. FormLoad must be called before the form is shown: it scales the form for
' DPI once, selects the first row and sizes the grid. OK stores the chosen row as a one-based
' index and sets the result flag. The caller then reads GetEndStatus and, if it is True, reads
' GetArg. Closing the form empties the grid so the same instance can be reused.
Option Strict Off
Option Explicit On

Imports FarPoint.Win.Spread.CellType
Imports VB = Microsoft.VisualBasic
Friend Class frmKSelMechRoom
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Result flag read by GetEndStatus, and True only after cmdOK_Click.
    ''' </summary>
    Private LastCond As Boolean

    ''' <summary>
    ''' One-based index of the chosen row, set only by OK, so after Cancel it keeps its previous
    ''' value.
    ''' </summary>
    Private nowrec As Short

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '機能：先頭ポインタの取得処理
    '返送値：なし
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Sub GetArg(ByRef aNowRec As Short)
        ' Returns the row chosen by OK; for example, grid row 2 is returned as 3.
        aNowRec = nowrec
    End Sub


    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '機能：閉じる際のコードの取得処理
    '返送値：True=ＯＫ、False=キャンセル
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Function GetEndStatus() As Boolean

        GBLDebugTrace.ZZEnt("GetEndStatus")
        GetEndStatus = LastCond
        GBLDebugTrace.ZZExit("GetEndStatus")

    End Function


    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '機能：キャンセルボタン押下処理
    '返送値：なし
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub cmdCANCEL_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCANCEL.Click

        LastCond = False
        Me.Close()

    End Sub

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '機能：ＯＫボタン押下処理
    '返送値：なし
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click

        Dim aCell As FarPoint.Win.Spread.Model.CellRange
        ' Reads the first selection range, which FormLoad places on row 0, so pressing OK at once
        ' gives aCell.Row 0 and nowrec 1.
        aCell = spdKSelMechRoom_Sheet1.GetSelection(0)
        nowrec = CShort(aCell.Row + 1)
        LastCond = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Ensures that reopening the same instance does not scale its controls for DPI a second time.
    ''' </summary>
    Dim PVTDPIResize As Boolean = False
    Public Sub FormLoad()

        If PVTDPIResize = False Then
            AllResizeByDPI(Me, True)
            PVTDPIResize = True
        End If

        ' Starts as False and only the OK handler sets it to True, so any other way of closing
        ' reports Cancel.
        LastCond = False

        AppUtilForDotNet.setSPDDefaultCursor(spdKSelMechRoom)

        '一覧表を初期化
        If spdKSelMechRoom_Sheet1.ColumnCount > 0 Then
            spdKSelMechRoom_Sheet1.SetActiveCell(0, 0)
            ' Selects the whole first row, one row across every column, so that OK without a click
            ' still has a selection to read.
            spdKSelMechRoom_Sheet1.AddSelection(0, 0, 1, spdKSelMechRoom_Sheet1.ColumnCount)

        End If

        ResizeControl()

        AppUtilForDotNet.spdInitFor5_0J(Me, Me.Name)
    End Sub


    Private Sub frmKSelMechRoom_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        'スプレッド初期化
        spdKSelMechRoom_Sheet1.RowCount = 16
        spdKSelMechRoom.SuspendLayout()
        ' Clears every cell in the 16 rows set just above, so a reused instance opens empty.
        spdKSelMechRoom_Sheet1.ClearRange(0, 0, spdKSelMechRoom_Sheet1.RowCount, spdKSelMechRoom_Sheet1.ColumnCount, True)
        spdKSelMechRoom.ResumeLayout()
    End Sub

    Private Sub spdKSelMechRoom_CellDoubleClick(ByVal sender As System.Object, ByVal eventArgs As FarPoint.Win.Spread.CellClickEventArgs) Handles spdKSelMechRoom.CellDoubleClick
        If eventArgs.Button <> System.Windows.Forms.MouseButtons.Left Then Exit Sub
        ' Double-clicks on a column header are ignored; only data cells confirm, using the same
        ' path as OK.
        If eventArgs.ColumnHeader = True Then
        Else
            Call cmdOK_Click(cmdOK, New System.EventArgs())
        End If
    End Sub


    Private Sub spdKSelMechRoom_KeyDown(ByVal sender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles spdKSelMechRoom.KeyDown
        ' Enter confirms the current selection just as OK does.
        If eventArgs.KeyCode = System.Windows.Forms.Keys.Enter Then
            Call cmdOK_Click(cmdOK, New System.EventArgs())
        End If
    End Sub

    Private Sub frmKSelMechRoom_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Const THIS_PROC As String = "frmKSelMechRoom_Resize"
        On Error GoTo ErrorHandler

        GBLDebugTrace.ZZStart(THIS_PROC)

        Call ResizeControl()

        Exit Sub

ErrorHandler:
        ' Errors are only traced here, so a failed resize never reaches the caller.
        Call GBLDebugTrace.TraceBack()
    End Sub

#Region "サイズ変更"
    Private Sub ResizeControl()
        Const THIS_PROC As String = "ResizeControl"
        On Error GoTo ErrorHandler

        GBLDebugTrace.ZZStart(THIS_PROC)

        ' Resizing is skipped while minimized, because the small ClientSize height minus the
        ' margin below would give a negative spread height. The margin is 105 scaled by
        ' GBL_DPIFactorX; for example, at a factor of 1.5 and a client height of 400, the spread
        ' height is 400 - 157.5 = 242.5.
        If WindowState = System.Windows.Forms.FormWindowState.Minimized Then
            Exit Sub
        End If

        'spdKSelMechRoom
        gResizeSpreadV(spdKSelMechRoom, Me.ClientSize.Height - (105 * DPIUtil.GBL_DPIFactorX))

        Exit Sub

ErrorHandler:
        Call GBLDebugTrace.TraceBack()
    End Sub
#End Region

End Class
