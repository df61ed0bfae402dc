Option Strict Off
Option Explicit On

''' <summary>
''' 外皮復活: lists the orientations whose envelope load was merged into another one (frmMDelGaihi) and
''' returns the one chosen.
''' </summary>
Friend Class frmMUndelGaihi
    Inherits System.Windows.Forms.Form

    Public optHoui(3) As System.Windows.Forms.RadioButton

    Private UndelHoui As Short '外皮が復活される方位（0～、-1:未設定）

    Private LastCond As Boolean 'OK/Cancel

    ''' <summary>
    ''' aLastCond is True only after OK with a choice made; aUndelHoui is then the index given to SetArg.
    ''' </summary>
    Public Sub GetArg(ByRef aUndelHoui As Short, ByRef aLastCond As Boolean)

        aUndelHoui = UndelHoui
        aLastCond = LastCond

    End Sub

    ''' <summary>
    ''' hmax is the highest shown index, -1 to 3; houi needs hmax+1 entries. FormLoad must run first.
    ''' </summary>
    Public Sub SetArg(ByRef houi() As String, ByRef hmax As Short)
        Dim i As Short

        For i = 0 To 3
            If i <= hmax Then
                optHoui(i).Text = houi(i)
                optHoui(i).Visible = True
            Else
                optHoui(i).Visible = False
            End If
            optHoui(i).Checked = False
        Next
        If hmax >= 0 Then
            optHoui(0).Checked = True
        End If
    End Sub

    Private Sub cmdCANCEL_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCANCEL.Click
        'キャンセル時
        UndelHoui = -1
        LastCond = False
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        Dim i As Short
        On Error GoTo ErrorHandler

        GBLDebugTrace.ZZStart("frmMUndelGaihi:cmdOK_Click")

        'OK時
        UndelHoui = -1
        For i = 0 To 3
            If optHoui(i).Visible And optHoui(i).Checked Then
                UndelHoui = i
            End If
        Next
        If UndelHoui = -1 Then
            MsgBox(("復活する外皮を選択してください。"), MsgBoxStyle.Exclamation, ("外皮の復活"))
            Exit Sub
        End If

        LastCond = True
        Me.Close()
        GBLDebugTrace.ZZExit("frmMUndelGaihi:cmdOK_Click")
        Exit Sub
ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub

    Public Sub FormLoad()
        On Error GoTo ErrorHandler

        GBLDebugTrace.ZZStart("frmMUndelGaihi:Form_Load")

        optHoui(0) = _optHoui_0
        optHoui(1) = _optHoui_1
        optHoui(2) = _optHoui_2
        optHoui(3) = _optHoui_3

        UndelHoui = -1
        LastCond = False

        GBLDebugTrace.ZZExit("frmMUndelGaihi:Form_Load")
        Exit Sub
ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub
End Class
