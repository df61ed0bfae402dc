Option Strict Off
Option Explicit On

''' <summary>
''' ヘルプ＋バージョン情報: the product name and version, and the serial number and the licence limit that
''' KeyCheck stored (体験版 and no serial number in the trial).
''' </summary>
Friend Class frmAceVer
    Inherits System.Windows.Forms.Form

    Public Sub FormLoad()
        On Error GoTo ErrorHandler

        GBLDebugTrace.ZZStart("frmAceVer:Form_Load")

        lblProduct.Text = My.Application.Info.ProductName
        lblVersion.Text = "バージョン " & My.Application.Info.Version.ToString()
        lblSerialNo.Text = GBL_Appli.SerialNo
        lblUsedDate.Text = GBL_Appli.UsedDate

        GBLDebugTrace.ZZExit("frmAceVer:Form_Load")
        Exit Sub
ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        Me.Close()
    End Sub
End Class
