' Lets the user pick a transformer capacity and its heat value from one of two grids, one per
' supply frequency, and writes both into the active row of frmKankiNo9's table. FormLoad must run
' first: it reads GBL_Bukken.Hz, shows only the matching grid, and sets mintSelHz and mselSpd,
' which the other handlers use to find that grid. A pick by double-click, Enter or the OK button
' goes through the same order of calls. mblCheckSelVal rejects cells showing "-", then SetNum
' copies the header and cell text, and the form closes. Activation focuses the visible grid only
' once, guarded by two flags.
Option Strict Off
Option Explicit On
Friend Class frmKRkVA
    Inherits System.Windows.Forms.Form
    '
    '   変圧器容量
    '
    Private FrmActivateFlag As Short
    ''' <summary>
    ''' Set only by FormLoad, to 0 when GBL_Bukken.Hz is 50 and to 1 otherwise, so cmdCLOSE_Click
    ''' always finds a grid; it also keeps its default 0 if FormLoad never runs.
    ''' </summary>
    Private mintSelHz As Short
    ''' <summary>
    ''' Always equal to mintSelHz after FormLoad, because it is reset to 0 and then raised to 1 in
    ''' the same branch. cmdOK_Click and FormActivated read this copy rather than mintSelHz.
    ''' </summary>
    Private mselSpd As Short

#Region "画面の項目インデックスを計算"

    '---------------------------------------------------------------------
    '   処理説明　：対象入力フィールドのインデックスを計算する
    '              ：
    '   返り値　　：なし
    '   備考　　　：
    '---------------------------------------------------------------------
    Private Sub SetNum(ByRef Index As Short, ByRef Col As Integer, ByRef Row As Integer)

        ' Column indexes in frmKankiNo9's sheet are 0-based here, while EditTable is given 1-based
        ' values, hence the +1 on both arguments below.
        Dim lngTempCol As Integer
        Dim lngTempRow As Integer
        Dim Temp As String

        ' The target row is whatever row is active in frmKankiNo9's table when the pick is made,
        ' so the dialog has no row of its own to pass in.
        lngTempRow = frmKankiNo9.spdTable_Sheet1.ActiveRowIndex

        ' Index chooses the grid, 0 for the 50Hz one and 1 for the 60Hz one. Any other value
        ' matches no Case and leaves Temp as Nothing, which is then written as the cell text.
        Select Case Index
            Case 0
                ' The capacity is taken from the column header, not from the clicked cell. For
                ' example, a pick at row 3, column 2 writes header (0, 2) to target column 1 and
                ' cell (3, 2) to target column 2.
                Temp = vaSpread2_0_Sheet1.ColumnHeader.Cells(0, Col).Text
            Case 1
                Temp = vaSpread2_1_Sheet1.ColumnHeader.Cells(0, Col).Text
        End Select

        '   変圧器容量
        lngTempCol = 1
        ' Continuing the example with target row 4, the header text lands in cell (4, 1), and
        ' EditTable then receives (2, 5).
        frmKankiNo9.spdTable_Sheet1.Cells(lngTempRow, lngTempCol).Text = Temp
        ' EditTable runs after each cell is written, so the target form can react to the capacity
        ' before the heat value arrives.
        frmKankiNo9.EditTable(lngTempCol + 1, lngTempRow + 1)

        '   発熱量
        Select Case Index
            Case 0
                ' The same Row and Col that passed mblCheckSelVal are read here, so the heat value
                ' always comes from a cell that is not "-".
                Temp = vaSpread2_0_Sheet1.Cells(Row, Col).Text
            Case 1
                Temp = vaSpread2_1_Sheet1.Cells(Row, Col).Text
        End Select

        lngTempCol = 2
        ' In the same example, cell (3, 2) goes to (4, 2), and EditTable receives (3, 5).
        frmKankiNo9.spdTable_Sheet1.Cells(lngTempRow, lngTempCol).Text = Temp
        frmKankiNo9.EditTable(lngTempCol + 1, lngTempRow + 1)

    End Sub
#End Region

#Region "選択分岐が選択可能か検証"

    '---------------------------------------------------------------------
    '   処理説明　：クリックされた領域が選択可能かどうか
    '   返り値　　：TRUE  - OK(OK時には値を返さない)          -
    '               FALSE -
    '   備考　　　：
    '---------------------------------------------------------------------
    Private Function mblCheckSelVal(ByRef piIndex As Short, ByRef piCol As Integer, ByRef piRow As Integer) As Boolean

        '------------------------------------------------------------------------------
        '   引数がグリッドの場合は外から引数を得る
        '------------------------------------------------------------------------------
        Dim dbStr As String
        ' Every path through the function reaches the matching ZZExit, because it has no early
        ' exit.
        GBLDebugTrace.ZZEnt("frmKRkVA:mblCheckSelVal")

        ' This uses the same 0/1 grid choice as SetNum, and any other index leaves dbStr as
        ' Nothing.
        Select Case piIndex
            Case 0
                dbStr = vaSpread2_0_Sheet1.Cells(piRow, piCol).Text
            Case 1
                dbStr = vaSpread2_1_Sheet1.Cells(piRow, piCol).Text
        End Select

        '----------------------------------
        '   選択可否のチェック
        '----------------------------------
        If Trim(dbStr) = "-" Then
            ' A trimmed "-" marks a capacity and heat combination that cannot be picked, so all
            ' three pick paths stop before SetNum and the form stays open.
            mblCheckSelVal = False
        Else
            ' Any other text passes, including a blank cell, so a blank value can still be copied
            ' by SetNum.
            mblCheckSelVal = True
        End If

        GBLDebugTrace.ZZExit("frmKRkVA:mblCheckSelVal")
    End Function
#End Region

#Region "選択"

    '------------------------------------------------------------------------------
    '   処理説明　：マウスシングルクリックイベント
    '   戻り値　　：なし
    '   備考      ：
    '------------------------------------------------------------------------------
    Private Sub vaSpread2_CellClick(ByVal sender As Object, ByVal EventArgs As FarPoint.Win.Spread.CellClickEventArgs) Handles vaSpread2_0.CellClick, vaSpread2_1.CellClick

        '------------------------------------------------------------------------------
        '   エラートラップ設定
        '------------------------------------------------------------------------------
        On Error GoTo ErrorHandler
        ' This handler only vetoes clicks on headers; selecting a data cell is left to the grid's
        ' own behaviour, and single clicks write nothing.
        GBLDebugTrace.ZZStart("frmKRkVA:vaSpread2_CellClick")

        With EventArgs

            '------------------------------------------------------------------------------
            '   見出しのセルを選択した場合
            '------------------------------------------------------------------------------
            If .ColumnHeader Or .RowHeader Then
                '------------------------------------------------------------------------------
                '   見出し選択キャンセル
                '------------------------------------------------------------------------------
                .Cancel = True
                ' This returns before the trailing Exit Sub and skips the error handler, so the
                ' trace call is not closed on this path.
                Exit Sub
            End If
        End With

        Exit Sub

        '------------------------------------------------------------------------------
        '   エラー処理部
        '------------------------------------------------------------------------------
ErrorHandler:

        GBLDebugTrace.TraceBack()

    End Sub
#End Region

#Region "ダブルクリックイベント処理"

    '------------------------------------------------------------------------------
    '   処理説明　：ダブルクリックイベント処理
    '   戻り値　　：なし
    '   備考      ：
    '------------------------------------------------------------------------------
    Private Sub vaSpread2_CellDoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As FarPoint.Win.Spread.CellClickEventArgs) Handles vaSpread2_0.CellDoubleClick, vaSpread2_1.CellDoubleClick
        ' One handler serves both grids, so the grid is found from the sender's name. The index
        ' must be 0 or 1 for mblCheckSelVal and SetNum to read a grid.
        Dim Index As Short = AppUtilForDotNet.GetObjectIndex(eventSender.Name)
        '------------------------------------------------------------------------------
        '   エラートラップ設定
        '------------------------------------------------------------------------------
        On Error GoTo ErrorHandler
        ' The error handler is set after Index is computed, so a failure in GetObjectIndex is not
        ' trapped here.
        GBLDebugTrace.ZZStart("frmKRkVA:vaSpread2_DblClick")

        With eventArgs

            '------------------------------------------------------------------------------
            '   見出しのセルを選択した場合
            '------------------------------------------------------------------------------
            If .ColumnHeader Or .RowHeader Then
                '------------------------------------------------------------------------------
                '   見出し選択キャンセル
                '------------------------------------------------------------------------------
                .Cancel = True
                ' Double-clicking a header does nothing, because the header text alone is not a
                ' selection.
                Exit Sub
            End If
        End With

        '---------------------------------------------
        '   選択可能かどうかのチェック
        '---------------------------------------------
        If mblCheckSelVal(Index, eventArgs.Column, eventArgs.Row) = False Then
            ' A "-" cell leaves the dialog open so the user can pick again.
            Exit Sub
        End If

        '------------------------------------------------------------------------------
        '   選択処理実行
        '------------------------------------------------------------------------------
        Call SetNum(Index, eventArgs.Column, eventArgs.Row)

        ' Values are written before Close, so frmKankiNo9 already holds them when this dialog goes
        ' away.
        eventSender.Focus()
        '------------------------------------------------------------------------------
        '   コマンドボタンON時処理
        '------------------------------------------------------------------------------
        Me.Close()

        Exit Sub

        '------------------------------------------------------------------------------
        '   エラー処理部
        '------------------------------------------------------------------------------
ErrorHandler:

        GBLDebugTrace.TraceBack()

    End Sub
#End Region

#Region "キー処理"

    '------------------------------------------------------------------------------
    '   処理説明　：選択時キー処理
    '   戻り値　　：なし
    '   備考      ：
    '------------------------------------------------------------------------------
    Private Sub vaSpread2_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles vaSpread2_0.KeyDown, vaSpread2_1.KeyDown
        ' This has no On Error handler, so errors from the grid lookups or from SetNum reach the
        ' caller.
        Dim Index As Short = AppUtilForDotNet.GetObjectIndex(eventSender.Name)

        '------------------------------------------------------------------------------
        '   Enterボタンが押された場合
        '------------------------------------------------------------------------------
        If eventArgs.KeyCode = System.Windows.Forms.Keys.Enter Then

            ' The active cell is always a data cell, so unlike the mouse handlers no header check
            ' is needed before using it.
            If mblCheckSelVal(Index, eventSender.ActiveSheet.ActiveColumnIndex, eventSender.ActiveSheet.ActiveRowIndex) = False Then
                Exit Sub
            End If

            Call SetNum(Index, eventSender.ActiveSheet.ActiveColumnIndex, eventSender.ActiveSheet.ActiveRowIndex)

            eventSender.Focus()

            ' Only Enter acts; every other key goes through to the grid unchanged.
            Me.Close()

        End If

    End Sub
#End Region

#Region "フォームの初期設定"
    '------------------------------------------------------------------------------
    '   処理説明　：フォームアクティベート処理
    '   戻り値　　：なし
    '   備考      ：
    '------------------------------------------------------------------------------
    Sub FormActivated(ByVal sender As Object, ByVal e As System.EventArgs)

        '------------------------------------------------------------------------------
        '   初起動以外は実行しない
        '------------------------------------------------------------------------------
        If FrmActivateFlag = 0 Then
            '------------------------------------------------------------------------------
            '   ６０Ｈｚの場合
            '------------------------------------------------------------------------------
            If mselSpd = 1 Then
                '------------------------------------------------------------------------------
                '       ６０Ｈｚの表にフォーカスセット
                '------------------------------------------------------------------------------
                vaSpread2_1.Focus()
            Else
                '------------------------------------------------------------------------------
                '   ５０Ｈｚの場合
                '------------------------------------------------------------------------------
                '           ５０Ｈｚの表にフォーカスセット
                '------------------------------------------------------------------------------
                vaSpread2_0.Focus()
            End If
            ' FrmActivateFlag is reset only by FormLoad, so later activations skip the focus step
            ' unless FormLoad runs again.
            FrmActivateFlag = 1

        End If

    End Sub

    Public Sub FormLoad()
        '------------------------------------------------------------------------------
        '   初期設定
        '------------------------------------------------------------------------------
        If Not PVTDPIResize Then
            ' This scales the form once per instance; later FormLoad calls skip it through
            ' PVTDPIResize.
            Call DPIUtil.AllResizeByDPI(Me, True)
            PVTDPIResize = True
        End If

        '------------------------------------------------------------------------------
        '   初再起動フラグイニシャライズ
        '------------------------------------------------------------------------------
        FrmActivateFlag = 0
        '------------------------------------------------------------------------------
        '   選択対象初期化
        '------------------------------------------------------------------------------
        mselSpd = 0
        '------------------------------------------------------------------------------
        '   周波数が５０Ｈｚの場合
        '------------------------------------------------------------------------------
        If GBL_Bukken.Hz = 50 Then
            '------------------------------------------------------------------------------
            '   選択グリッド初期設定
            '------------------------------------------------------------------------------
            vaSpread2_0.Visible = True
            ' Only the grid for the current frequency is visible, and every branch below works on
            ' that grid alone.
            vaSpread2_1.Visible = False
            mintSelHz = 0               '   周波数フラグイニシャライズ
        Else
            '------------------------------------------------------------------------------
            '   周波数が６0Ｈｚの場合
            '------------------------------------------------------------------------------
            '   選択グリッド初期設定
            '------------------------------------------------------------------------------
            vaSpread2_0.Visible = False
            ' Any Hz value other than 50, not only 60, selects the 60Hz grid.
            vaSpread2_1.Visible = True
            mintSelHz = 1               '   周波数フラグイニシャライズ
            mselSpd = 1
        End If
        '------------------------------------------------------------------------------
        '   周波数判断
        '------------------------------------------------------------------------------
        If mintSelHz = 1 Then
            ' BringToFront keeps the visible grid on top in case the two grids overlap on the
            ' form.
            vaSpread2_1.BringToFront()
        Else
            vaSpread2_0.BringToFront()
        End If

        '------------------------------------------------------------------------------
        '   セレクトブロックの色付けの設定(ＯＦＦ)
        '------------------------------------------------------------------------------
        If mintSelHz = 1 Then
            ' Only the visible grid is changed; the hidden grid keeps its designer settings.
            vaSpread2_1.RetainSelectionBlock = False
        Else
            vaSpread2_0.RetainSelectionBlock = False
        End If

        '-------------------------------------------------------------------
        '    罫線色設定（黒）
        '-------------------------------------------------------------------
        If mintSelHz = 1 Then
            ' Black lowered grid lines are set only on the visible sheet.
            vaSpread2_1_Sheet1.HorizontalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Lowered, System.Drawing.Color.Black)
            vaSpread2_1_Sheet1.VerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Lowered, System.Drawing.Color.Black)
        Else
            vaSpread2_0_Sheet1.HorizontalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Lowered, System.Drawing.Color.Black)
            vaSpread2_0_Sheet1.VerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Lowered, System.Drawing.Color.Black)
        End If

        '------------------------------------------------------------------------------
        '   カレントセルに色をつける。
        '   周波数判断
        '------------------------------------------------------------------------------
        Dim corner1 As AppUtilForDotNet.cornerCell

        If mintSelHz = 1 Then
            ' spdDrawColor takes 1-based positions, so (1, 1) here is the same cell that
            ' SetActiveCell(0, 0) makes current.
            Call spdSub.spdDrawColor(vaSpread2_1, 1, 1, 1, 1, 0)
            vaSpread2_1_Sheet1.SetActiveCell(0, 0) '１列目に制御を移す
        Else
            Call spdSub.spdDrawColor(vaSpread2_0, 1, 1, 1, 1, 0)
            vaSpread2_0_Sheet1.SetActiveCell(0, 0) '１列目に制御を移す
        End If

        ' Cursor and key mapping are applied to both grids, whichever one is shown.
        Call setSPDDefaultCursor(vaSpread2_0)
        Call setSPDDefaultCursor(vaSpread2_1)
        Call setSPDInputMap(vaSpread2_0)
        Call setSPDInputMap(vaSpread2_1)

        ' One cornerCell instance is shared by both sheets, so changing its Value later would
        ' relabel both grids.
        corner1 = New AppUtilForDotNet.cornerCell()
        '------------------------------------------------------------------------------
        '   左上セルに項目名をセットする。
        '------------------------------------------------------------------------------
        corner1.Value = "変圧器容量 [kVA]"
        vaSpread2_0_Sheet1.SheetCornerStyle.CellType = corner1
        vaSpread2_1_Sheet1.SheetCornerStyle.CellType = corner1

        ' スプレッドのフォント使用フォントサイズセット関数をコール
        Call spdInitFor5_0J(Me, Me.Name)

    End Sub

#End Region

#Region "終了ボタン押し下げ時のイベント"
    '------------------------------------------------------------------------------
    '   処理説明　：終了ボタン押し下げ時のイベント
    '   戻り値　　：なし
    '   備考      ：
    '------------------------------------------------------------------------------
    Private Sub cmdCLOSE_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCLOSE.Click

        '---------------------------------------------
        '   周波
        '---------------------------------------------

        Dim fpObj As FarPoint.Win.Spread.FpSpread
        ' mintSelHz is only ever 0 or 1, so fpObj is always assigned before Focus is called.
        Select Case mintSelHz
            Case 0
                fpObj = vaSpread2_0
            Case 1
                fpObj = vaSpread2_1
        End Select

        fpObj.Focus()
        ' This closes without calling SetNum, so frmKankiNo9's table is left unchanged.
        Me.Close()

    End Sub
#End Region

#Region "OKボタン押し下げ時のイベント"

    '------------------------------------------------------------------------------
    '   処理説明　：ＯＫボタン押し下げ時の処理
    '   戻り値　　：なし
    '   備考      ：
    '------------------------------------------------------------------------------
    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        ' The grid is chosen by mselSpd, which matches mintSelHz after FormLoad, so OK reads the
        ' same grid that is shown.
        Dim fpObj As FarPoint.Win.Spread.FpSpread
        Select Case mselSpd
            Case 0
                fpObj = vaSpread2_0
            Case 1
                fpObj = vaSpread2_1
        End Select
        '------------------------------------------------------------------------------
        '   エラートラップ設定
        '------------------------------------------------------------------------------
        On Error GoTo ErrorHandler
        ' fpObj is chosen before the error trap is set, so only the later steps are covered by
        ' ErrorHandler.
        GBLDebugTrace.ZZStart("frmKRkVA:cmdOK_Click")
        '------------------------------------------------------------------------------
        '   選択可能かどうかのチェック
        '------------------------------------------------------------------------------
        If mblCheckSelVal(mselSpd, fpObj.ActiveSheet.ActiveColumnIndex, fpObj.ActiveSheet.ActiveRowIndex) = False Then
            ' As with double-click, a "-" cell keeps the dialog open.
            Exit Sub
        End If

        '------------------------------------------------------------------------------
        '   選択設定実行
        '------------------------------------------------------------------------------
        Call SetNum(mselSpd, fpObj.ActiveSheet.ActiveColumnIndex, fpObj.ActiveSheet.ActiveRowIndex)

        fpObj.Focus()
        '------------------------------------------------------------------------------
        '   コマンドボタンON時処理
        '------------------------------------------------------------------------------
        Me.Close()
        Exit Sub

        '------------------------------------------------------------------------------
        '   エラー処理部
        '------------------------------------------------------------------------------
ErrorHandler:

        GBLDebugTrace.TraceBack()

    End Sub
#End Region

#Region "Cellポイントをはずれた場合の処理"

    '------------------------------------------------------------------------------
    '   処理説明　：Cellポインタがはずれる際に前に選択されていたCellに色をつける。呼び側イベント
    '   戻り値　　：なし
    '   備考      ：
    '------------------------------------------------------------------------------
    Private Sub vaSpread2_LeaveCell(ByVal eventSender As System.Object, ByVal eventArgs As FarPoint.Win.Spread.LeaveCellEventArgs) Handles vaSpread2_0.LeaveCell, vaSpread2_1.LeaveCell

        ' NewColumn and NewRow are negative when the move has no target cell. Such a move is
        ' cancelled, so the highlight never leaves a real cell.
        If eventArgs.NewColumn >= 0 And eventArgs.NewRow >= 0 Then
            ' The event's 0-based indexes are shifted to spdDrawColor's 1-based ones. For example,
            ' moving from row 2 to row 3 in column 0 calls spdDrawColor(sender, 1, 3, 1, 4, 0).
            Call spdSub.spdDrawColor(eventSender, eventArgs.Column + 1, eventArgs.Row + 1, eventArgs.NewColumn + 1, eventArgs.NewRow + 1, 0)
        Else
            eventArgs.Cancel = True
        End If

    End Sub
#End Region

    ''' <summary>
    ''' This is set by the first Activated event and never cleared in the code here, so
    ''' FormActivated runs at most once unless a caller resets it through gblsExecActivated.
    ''' </summary>
    Private PVT_IsExecActivated As Boolean
    ''' <summary>
    ''' Setting this to False lets FormActivated run again on the next activation. Focus changes
    ''' only if FormLoad has also reset FrmActivateFlag, because FormActivated checks that flag too.
    ''' </summary>
    Public Property gblsExecActivated() As Boolean
        Get
            Return PVT_IsExecActivated
        End Get
        Set(ByVal Value As Boolean)
            PVT_IsExecActivated = Value
        End Set
    End Property

    Private Sub frmKRkVA_Activated(ByVal EventSender As System.Object, ByVal EventArgs As System.EventArgs) Handles MyBase.Activated
        ' Guarding here, as well as inside FormActivated, means repeated activations do not even
        ' enter that routine.
        If PVT_IsExecActivated = False Then
            PVT_IsExecActivated = True
            Call FormActivated(EventSender, EventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Initialized per instance, so a new form instance is resized once and the same instance is
    ''' never resized twice.
    ''' </summary>
    Private PVTDPIResize As Boolean = False

End Class
