Option Strict Off
Option Explicit On

''' <summary>
''' ヘルプ＋サポート情報: the product name and version, and the home page that ヘルプ＋ホームページ opens.
''' </summary>
Friend Class frmSUPPORT
    Inherits System.Windows.Forms.Form

    Public Sub FormLoad()
        On Error GoTo ErrorHandler

        GBLDebugTrace.ZZStart("frmSUPPORT:Form_Load")

        ' Product name and version come from the running assembly's attributes, so they follow
        ' each build. The lines are joined with vbCrLf, so txtSupport must be multiline to show
        ' them on separate lines.
        txtSupport.Text = "製品名　　　：" & My.Application.Info.ProductName & vbCrLf _
                        & "バージョン　：" & My.Application.Info.Version.ToString() & vbCrLf _
                        & "ホームページ：https://www.vendor.example/apac/"

        GBLDebugTrace.ZZExit("frmSUPPORT:Form_Load")
        Exit Sub
' On an error the trace is written and the sub returns, and txtSupport keeps its earlier text.
ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub

    Private Sub cmdEND_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdEND.Click
        Me.Close()
    End Sub
End Class
