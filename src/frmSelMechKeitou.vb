Option Strict Off
Option Explicit On

''' <summary>
''' MECHの系統参照: lists the MECH systems and returns the position (1 to n) of the one chosen, or 0 when
''' none was chosen.
''' </summary>
Friend Class frmSelMechKeitou
    Inherits System.Windows.Forms.Form

    Private selectKrm As Short      '選択された系統の位置（1～、0:未選択）

    Public Sub FormLoad()
        On Error GoTo ErrorHandler

        GBLDebugTrace.ZZStart("frmSelMechKeitou:Form_Load")

        lstKeitou.Items.Clear()
        selectKrm = 0

        GBLDebugTrace.ZZExit("frmSelMechKeitou:Form_Load")
        Exit Sub
ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub

    Public Sub DispMechKeitou(ByRef Keitou() As String, ByRef n As Short)
        '   機能          :MECHの系統名を一覧に表示する
        '   引数          :Keitou()  I   系統名（1～n）
        '                  n         I   系統数
        '   戻値          :なし
        Dim i As Short

        GBLDebugTrace.ZZEnt("DispMechKeitou")

        lstKeitou.Items.Clear()
        For i = 1 To n
            lstKeitou.Items.Add(Keitou(i))
        Next i
        If n > 0 Then
            lstKeitou.SelectedIndex = 0
        End If

        GBLDebugTrace.ZZExit("DispMechKeitou")
    End Sub

    Public Function getselectKrm() As Short
        '   戻値          :選択された系統の位置（1～n）、0:未選択（キャンセル）
        getselectKrm = selectKrm
    End Function

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        selectKrm = lstKeitou.SelectedIndex + 1
        Me.Close()
    End Sub

    Private Sub cmdCANCEL_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCANCEL.Click
        selectKrm = 0
        Me.Close()
    End Sub
End Class
