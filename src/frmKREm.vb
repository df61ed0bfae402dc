' Shows a spreadsheet of values for the user to pick from, then copies the chosen row into
' frmKankiNo18 and closes. A row is picked by double-clicking a cell, pressing Enter or clicking
' OK, and each route goes through SetNum. FormLoad must run before display: it fills the picUNIT
' control array through mInitCtrlArray, then draws the unit label into an off-screen bitmap that
' picUNIT_Paint copies onto the picture box. Activation is gated twice, by PVT_IsExecActivated and
' by FrmActivateFlag, so the starting cursor is placed once per load.
Option Strict Off
Option Explicit On

Friend Class frmKREm
	Inherits System.Windows.Forms.Form
	
	Public picUNIT(0) As System.Windows.Forms.PictureBox

    Dim FrmActivateFlag As Short

    'FormをLockPaintしないとコントロール配列が効かない
    Private PVT_bmp(0) As Bitmap    'LockPaint代用イメージ 2007/08/29

    'ｽﾌﾟﾚｯﾄﾞ処理：ACTIVATE
    Private PVT_IsExecActivated As Boolean

    Private PVTDPIResize As Boolean = False
    '************************************************************************************************
    '*　機能        : 発散速度設定
    '*　返り値      : なし
    '*　機能説明    : 初期設定
    '*　備考　      : 
    '*  履歴        : 2008/04/10    初版
    '************************************************************************************************
    Private Sub SetNum(ByRef Row As Integer)
        ' Option Strict is Off, so the cell text is converted to Single implicitly; non-numeric
        ' text raises an error here, which passes to the caller's handler, so the form stays open.
        Dim wNum As Single
        Const PROCNAME As String = "frmKREm:SetNum"
        GBLDebugTrace.ZZEnt(PROCNAME)

        wNum = vaSpread1_Sheet1.Cells(Row, 2).Text
        ' The Leave handler is called directly because setting Text alone does not run
        ' frmKankiNo18's leave-time processing of the new value.
        frmKankiNo18.txtAldehyde(0).Text = Strf_.strform(wNum, 3S, 0S)
        frmKankiNo18.txtAldehyde_Leave(frmKankiNo18._txtAldehyde_0, New System.EventArgs())

        GBLDebugTrace.ZZExit(PROCNAME)

    End Sub

    '-----------------------------------------------------------------------
    ' 機能      : Form_Activate イベントプロシージャ
    ' 返り値    : なし
    ' 機能説明  : Formｲﾍﾞﾝﾄ発生
    ' 備考      :
    '-----------------------------------------------------------------------
    Public Sub FormActivated()

        On Error GoTo ErrorHandler
        Const PROCNAME As String = "frmKREm:Form_Activate"
        GBLDebugTrace.ZZStart(PROCNAME)


        '初回処理（１回だけ処理させる）
        If FrmActivateFlag = 0 Then
            '１回処理させないFLAG
            FrmActivateFlag = 1

            '初期カーソル位置設定
            With vaSpread1_Sheet1
                ' This puts the active cell on row 0 in the current column, and the next line
                ' selects the single cell at row 0, column 0.
                .SetActiveCell(0, vaSpread1_Sheet1.ActiveColumnIndex)
                .AddSelection(0, 0, 1, 1)
                vaSpread1.Focus()
            End With
        End If

        Exit Sub

ErrorHandler:
        GBLDebugTrace.TraceBack()

    End Sub

    '-----------------------------------------------------------------------
    ' 機能      : Form_Load イベントプロシージャ
    ' 返り値    : なし
    ' 機能説明  : Form起動時実行の処理が記述されています。
    ' 備考      : MDI子フォームのLoadイベントに、自分のフォーム名を指定する。
    '          : 例)  (変更前) Private Sub Form_Load()
    '               (変更後) Private Sub MDI入力フォーム.Form_Load()
    '          : 但し、MDI子フォーム作成時は Form_Activete を使用する
    '-----------------------------------------------------------------------
    Public Sub FormLoad()

        'コントロール配列

        Dim g() As Graphics
        Const PROCNAME As String = "frmKREm:Form_Load"

        On Error GoTo ErrorHandler
        GBLDebugTrace.ZZStart(PROCNAME)
        '画面たたき台

        Call mInitCtrlArray()
        'DPI対応
        If PVTDPIResize = False Then
            DPIUtil.AllResizeByDPI(Me, True)
            PVTDPIResize = True
        End If
        '初期処理用FLAG
        FrmActivateFlag = 0

        ReDim g(0)
        ' On a repeated load the earlier bitmap is disposed before being replaced. The new one
        ' takes picUNIT(0)'s size after any DPI scaling.
        If PVT_bmp(0) IsNot Nothing Then PVT_bmp(0).Dispose()
        PVT_bmp(0) = New Bitmap(Me.picUNIT(0).Width, Me.picUNIT(0).Height)
        g(0) = Graphics.FromImage(PVT_bmp(0))

        '単位セット
        Dim wFont As New Font("ＭＳ Ｐ明朝", 11)
        SmartPrint_.SmartPrint("[μg/(m^2@･h)]", Me.picUNIT(0), g(0), wFont, 5)
        wFont.Dispose()

        Me.picUNIT(0).BorderStyle = BorderStyle.None
        Me.picUNIT(0).BringToFront()
        ' The Graphics is needed only for drawing into the bitmap; Invalidate then raises Paint,
        ' which copies the finished bitmap to the screen.
        g(0).Dispose()

        Me.picUNIT(0).Invalidate()

        AppUtilForDotNet.setSPDDefaultCursor(Me.vaSpread1)        'スプレッド初期カーソル設定

        'スプレッドのプロパティ設定
        AppUtilForDotNet.spdInitFor5_0J(Me, Me.Name)

        Exit Sub

ErrorHandler:
        GBLDebugTrace.TraceBack()

    End Sub


    Private Sub vaSpread1_CellDoubleClick(ByVal sender As Object, ByVal eventArgs As FarPoint.Win.Spread.CellClickEventArgs) Handles vaSpread1.CellDoubleClick

        Const PROCNAME As String = "frmKREm:vaSpread1_DblClick"
        On Error GoTo ErrorHandler
        GBLDebugTrace.ZZStart(PROCNAME)

        ' Double-clicks on the column header are ignored, so only data rows are taken.
        If eventArgs.ColumnHeader = False Then
            SetNum(eventArgs.Row)
            vaSpread1.Focus()
            Me.Close()
        End If

        Exit Sub

ErrorHandler:
        GBLDebugTrace.TraceBack()

    End Sub

    Private Sub cmdCLOSE_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCLOSE.Click
        Const PROCNAME As String = "frmKREm:cmdCLOSE_Click"
        On Error GoTo ErrorHandler
        GBLDebugTrace.ZZStart(PROCNAME)


        vaSpread1.Focus()
        Me.Close()
        Exit Sub

ErrorHandler:
        GBLDebugTrace.TraceBack()

    End Sub

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        Const PROCNAME As String = "frmKREm:cmdOK_Click"
        ' If no row is active, the click does nothing and the form stays open; this check comes
        ' before the error handler is set.
        If vaSpread1_Sheet1.ActiveRowIndex < 0 Then Exit Sub
        On Error GoTo ErrorHandler
        GBLDebugTrace.ZZStart(PROCNAME)


        SetNum(vaSpread1_Sheet1.ActiveRowIndex)
        vaSpread1.Focus()
        Me.Close()
        Exit Sub

ErrorHandler:
        GBLDebugTrace.TraceBack()

    End Sub

    Private Sub vaSpread1_KeyDown(ByVal sender As Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles vaSpread1.KeyDown
        If eventArgs.KeyCode = System.Windows.Forms.Keys.Enter Then

            If vaSpread1_Sheet1.ActiveRowIndex < 0 Then Exit Sub
            Const PROCNAME As String = "frmKREm:vaSpread1_KeyDown"
            On Error GoTo ErrorHandler
            GBLDebugTrace.ZZStart(PROCNAME)

            SetNum(vaSpread1_Sheet1.ActiveRowIndex)
            vaSpread1.Focus()
            Me.Close()
            Exit Sub
ErrorHandler:
            GBLDebugTrace.TraceBack()

        End If
    End Sub

    'UPGRADE_WARNING: Event picUNIT.Paint yuukousei ni kansuru syasetsu wo kakunin sitekudasai.
    Private Sub picUNIT_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        ' The index selects the bitmap for the control that raised Paint, and PVT_bmp has only
        ' index 0. Before FormLoad creates the bitmap, the next check skips drawing.
        Dim index As Short = AppUtilForDotNet.GetCtrlIndex(sender)

        If PVT_bmp(index) Is Nothing Then
            Exit Sub
        End If

        e.Graphics.DrawImage(PVT_bmp(index), 0, 0, PVT_bmp(index).Width, PVT_bmp(index).Height)
    End Sub

    ''' <summary>
    ''' Outside code can set this back to False so that the next activation runs FormActivated
    ''' again.
    ''' </summary>
    Public Property gblsExecActivated() As Boolean
        Get
            Return PVT_IsExecActivated
        End Get
        Set(ByVal Value As Boolean)
            PVT_IsExecActivated = Value
        End Set
    End Property

    Private Sub frmKREm_Activated(ByVal EventSender As Object, ByVal EventArgs As System.EventArgs) Handles MyBase.Activated
        'スプレッド処理：ACTIVATEでのセルへのフォーカス移動抑制 2007/09/28
        If Me.PVT_IsExecActivated = False Then
            Me.PVT_IsExecActivated = True
            'フォーカス移動のみの処理
            Me.FormActivated()      '各フォームのACTIVATE処理
        End If
    End Sub

    Private Sub mInitCtrlArray()
        Const PROCNAME As String = "mInitCtrlArray"
        GBLDebugTrace.ZZEnt(PROCNAME)

        Me.picUNIT(0) = Me._picUNIT_0

        ' Removing the handler first keeps repeated FormLoad calls from attaching picUNIT_Paint
        ' more than once.
        RemoveHandler Me._picUNIT_0.Paint, AddressOf picUNIT_Paint
        AddHandler Me._picUNIT_0.Paint, AddressOf picUNIT_Paint

        GBLDebugTrace.ZZExit(PROCNAME)

    End Sub
End Class
