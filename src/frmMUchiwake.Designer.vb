<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMUchiwake
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "

    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents cboHOUI As System.Windows.Forms.ComboBox
    Public WithEvents cmdCLOSE As System.Windows.Forms.Button
    Friend WithEvents spdUciwake As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spdUciwake_Sheet1 As FarPoint.Win.Spread.SheetView
#End Region

    Private FrmActivateFlag As Short
    Private PVTDPIResize As Boolean = False
End Class
