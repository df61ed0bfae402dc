Option Strict Off
Option Explicit On

''' <summary>
''' 負荷分担の内訳: shows, for the orientation chosen in cboHOUI, how its load is shared. The grid
''' spdUciwake is filled by frmMInpRoom.DispUchiwakeChange; frmMInpRoom.cmdUchiwake_Click loads
''' this form, fills cboHOUI, draws the first orientation and shows the form as a dialog.
''' </summary>
Friend Class frmMUchiwake
    Inherits System.Windows.Forms.Form

    '---------------------------------------------------------------------
    '   機能        :フォームの初期設定
    '   引数        :なし
    '   戻値        :なし
    '---------------------------------------------------------------------
    Public Sub FormLoad()
        On Error GoTo ErrorHandler
        GBLDebugTrace.ZZStart("frmMUchiwake:Form_Load")

        ' DPI scaling runs only once per instance, because FormLoad is called on every opening.
        If PVTDPIResize = False Then
            Call DPIUtil.AllResizeByDPI(Me, True)
            PVTDPIResize = True
        End If

        ' The caller fills cboHOUI and draws the first orientation itself before the form is
        ' shown, so selection changes are handled only from Shown on.
        FrmActivateFlag = 0

        Call AppUtilForDotNet.setSPDDefaultCursor(spdUciwake)
        Call AppUtilForDotNet.spdInitFor5_0J(Me, Me.Name)

        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()
    End Sub

    Private Sub frmMUchiwake_Shown(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Shown
        FrmActivateFlag = 1
        cboHOUI.Focus()
    End Sub

    '---------------------------------------------------------------------
    '   機能        :方位の選択（選ばれた方位の内訳を表示する）
    '   引数        :なし
    '   戻値        :なし
    '---------------------------------------------------------------------
    Private Sub cboHOUI_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboHOUI.SelectedIndexChanged
        If FrmActivateFlag <> 1 Then Exit Sub
        On Error GoTo ErrorHandler
        GBLDebugTrace.ZZStart("frmMUchiwake:cboHOUI_Click")

        ' DispUchiwakeChange takes the 1-based position in cboHOUI.
        Call frmMInpRoom.DispUchiwakeChange(cboHOUI.SelectedIndex + 1)

        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()
    End Sub

    '---------------------------------------------------------------------
    '   機能        :閉じるボタン
    '   引数        :なし
    '   戻値        :なし
    '---------------------------------------------------------------------
    Private Sub cmdCLOSE_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCLOSE.Click
        Me.Close()
    End Sub
End Class
