' Lets the user enter or edit one record held in gblAce.GBL_KEITOU: its code and name text plus a
' totalling-method code chosen with the optKind radio buttons. The record is validated, then
' written back through WriteKeitouInf. FormLoad must run before SetKeitouInf, because
' DispKeitouToControl indexes the control arrays that mInitCtrlArray fills. FormLoad also loads
' the krm list through EF5GET, and FormActivate then lays out the form once. Both OK and Cancel
' close the form. Closing reports LastCond to frmMSelKeitoSDU.EndChildForm and restores GBL_KEITOU
' from GBL_KEITOU_SDUP. A krm entry chosen through cmdRefMech is marked as used and saved with
' EF5PUT when the record is written.
Imports System.Runtime.InteropServices
Friend Class frmMInpKeitoSDUChild
        Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Control arrays with indices 0..3, 0..4 and 0..13, filled from the designer controls by
    ''' mInitCtrlArray; they stay Nothing until FormLoad runs.
    ''' </summary>
    Public fraKind(3) As GroupBox
    Public lblInpKeito(4) As Label
    Public optKind(13) As RadioButton

    '系統番号
    Private P_KeitouRecNo As Short
    '新規作成の場合True
    Private P_KindOfNew As Boolean

    ''' <summary>
    ''' Copied into ParentNo only when a new record is written.
    ''' </summary>
    Private P_SDUParentNo As Integer
    'フォームが表示されているか
    Private FrmActivateFlag As Short

    ''' <summary>
    ''' Set True only after OK has written the record; passed to EndChildForm when the form closes.
    ''' </summary>
    Private LastCond As Boolean

    'MECHの系統
    Private nt As Short
    ''' <summary>
    ''' Filled by EF5GET in FormLoad; cmdRefMech_Click lists entries 1 to nt and treats a nonzero
    ''' flag as already used.
    ''' </summary>
    Private krm(150) As typAck.EF5_ACE
    ''' <summary>
    ''' Index into krm picked in cmdRefMech_Click; 0 means nothing picked.
    ''' </summary>
    Private selectKrm As Short

    ''' <summary>
    ''' True only while InitializeComponent runs, so resize code does not touch controls that are
    ''' not built yet.
    ''' </summary>
    Private IsInitializing As Boolean

    ''' <summary>
    ''' Win32 style accessors, used by WndProc to edit the window style bits.
    ''' </summary>
    <DllImport("user32.dll", EntryPoint:="GetWindowLongW", CharSet:=CharSet.Auto)> _
    Public Shared Function GetWindowLongW(ByVal hWnd As IntPtr, ByVal nIndex As Integer) As Integer
    End Function
    <DllImport("user32.dll", EntryPoint:="SetWindowLongW", CharSet:=CharSet.Auto)> _
    Public Shared Function SetWindowLongW(ByVal hWnd As IntPtr, ByVal nIndex As Integer, ByVal dwNewLong As Integer) As Integer
    End Function
    ''' <summary>
    ''' Win32 window-style bit for the title bar.
    ''' </summary>
    Private Const WS_CAPTION As Integer = &HC00000

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        IsInitializing = True
        InitializeComponent()
        IsInitializing = False
        ' The form opens as an MDI child of frmACE.
        Me.MdiParent = frmACE
        frmACE.Show()
    End Sub

    ''' <summary>
    ''' On WM_CREATE (&amp;H1), clears WS_CAPTION from the GWL_STYLE (-16) bits, so the child window
    ''' opens without a title bar.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As Message)

        Select Case m.Msg
            Case &H1
                Dim style As UInt32 = CUInt(GetWindowLongW(Me.Handle, -16))
                SetWindowLongW(Me.Handle, -16, CInt(style And Not WS_CAPTION))
        End Select
        MyBase.WndProc(m)
    End Sub


    ''' <summary>
    ''' Ignored during construction; otherwise recentres the panel through Resize_Renamed.
    ''' </summary>
    Private Sub frmMInpKeito_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        'Form_Resizeメソッド
        On Error GoTo ErrorHandler
        GBLDebugTrace.ZZStart("frmMInpKeito:Form_Resize")
        If IsInitializing Then Exit Sub
        Me.Resize_Renamed()

        Exit Sub

ErrorHandler:
        GBLDebugTrace.TraceBack()

    End Sub


    ''' <summary>
    ''' Returns 0 when input is valid, otherwise nonzero; cmdOK_Click writes only on 0. The
    ''' duplicate check and the totalling check each show their own message. The empty-code message
    ''' appears only if neither earlier check failed. When nothing fails, the result of
    ''' gblCheckDupKEITOU is returned unchanged.
    ''' </summary>
    Private Function CheckInpKeitou() As Short

        Dim RtnVal As Short
        Dim iRet As Short
        GBLDebugTrace.ZZEnt("CheckInpKeitou")
        iRet = 0

        Dim strKeitouKigou As String = Trim(Me.txtKeitouKigou.Text)
        ' The current record number is passed so the record is not reported as a duplicate of
        ' itself.
        RtnVal = gblCheckDupKEITOU(strKeitouKigou, P_KeitouRecNo)
        If RtnVal = 1 Then
            Dim strMsg As String = "同一の系統記号が他の系統に存在します。" & vbCr & "系統記号を入力しなおしてください。"
            MsgBox(strMsg, MsgBoxStyle.Exclamation, "系統情報の入力")
            iRet = 1
        End If

        Dim iSyukei As Integer
        GetSyukei(iSyukei)
        If iSyukei = 0 Then
            Dim strMsg As String = "集計方法は必須です。"
            MsgBox(strMsg, MsgBoxStyle.Exclamation, "系統情報の入力")
            iRet = 1
        End If
        '2010.02.07
        If iRet = 0 And Trim(strKeitouKigou) = "" Then
            Dim strMsg As String = "系統記号は必須です。"
            MsgBox(strMsg, MsgBoxStyle.Exclamation, "系統情報の入力")
            iRet = 1
        End If

        If iRet = 1 Then RtnVal = 1
        CheckInpKeitou = RtnVal
        GBLDebugTrace.ZZExit("CheckInpKeitou " & RtnVal)

    End Function

    ''' <summary>
    ''' Copies the text boxes into GBL_KEITOU and writes it. For a new record it also sets the
    ''' totalling code, zeroes the flag fields and sets ParentNo. Returns 0, or the negative value
    ''' from WriteKeitouInf.
    ''' </summary>
    Private Function Modify_Keitou() As Short

        Dim RtnVal As Short
        RtnVal = 0
        GBLDebugTrace.ZZEnt("Modify_Keitou")

        Dim iRet As Short
        Dim iSyukei As Integer
        gblAce.GBL_KEITOU.Kigou = Me.txtKeitouKigou.Text
        gblAce.GBL_KEITOU.Meisyou = Me.txtKeitouMeisyou.Text
        If P_KindOfNew Then
            GetSyukei(iSyukei)
            gblAce.GBL_KEITOU.Syukei = iSyukei
            gblAce.GBL_KEITOU.PrintFG = 0
            gblAce.GBL_KEITOU.RoomNum = 0
            gblAce.GBL_KEITOU.SenteiFlag = 0
            gblAce.GBL_KEITOU.MultiFlag = 0
            gblAce.GBL_KEITOU.Gaichoki = 0
            gblAce.GBL_KEITOU.GaichokiFlag = 0
            gblAce.GBL_KEITOU.SenteiFlagGU = 0
            gblAce.GBL_KEITOU.OndosaFlag = 0
            gblAce.GBL_KEITOU.NaibuFlag = 0
            gblAce.GBL_KEITOU.Compact = 0
            gblAce.GBL_KEITOU.KeisanKubun = 0
            gblAce.GBL_KEITOU.ParentNo = P_SDUParentNo
            gblAce.GBL_KEITOU.ItsType = 0
        End If
        Dim iDiscri As Integer
        ' Read before WriteKeitouInf is called, so the krm update below depends on the value the
        ' record had going in.
        iDiscri = gblAce.GBL_KEITOU.DiscrimNo
        iRet = WriteKeitouInf(gblAce.GBL_KEITOU)
        If iRet < 0 Then
            RtnVal = iRet
        Else
            ' Keeps the record number returned by the write.
            P_KeitouRecNo = gblAce.GBL_KEITOU.RecNo
            'プロジェクトが変更されました
            GBL_Appli.GetActiveDocument.ModifiedFlag = True

            ' Marks the picked krm entry as used and saves the whole list, but only when DiscrimNo
            ' was -1 and an entry was picked.
            If iDiscri = -1 And selectKrm > 0 Then
                krm(selectKrm).flag = 1
                iRet = EF5PUT(nt, krm)
            End If
        End If


        Modify_Keitou = RtnVal
        GBLDebugTrace.ZZExit("Modify_Keitou " & RtnVal)


    End Function

    ''' <summary>
    ''' Maps the checked option to a code; later checks win, and 0 means nothing is checked. For
    ''' example, optKind(1) gives 20102 and optKind(13) gives 10101.
    ''' </summary>
    Private Sub GetSyukei(ByRef sy As Integer)

        GBLDebugTrace.ZZEnt("GetSyukei")
        sy = 0
        If Me.optKind(0).Checked Then sy = 20101
        If Me.optKind(1).Checked Then sy = 20102
        If Me.optKind(2).Checked Then sy = 20103
        If Me.optKind(13).Checked Then sy = 10101

        GBLDebugTrace.ZZExit("GetSyukei")

    End Sub


    ''' <summary>
    ''' Must run after FormLoad; shows GBL_KEITOU in the controls right away.
    ''' </summary>
    Public Sub SetKeitouInf(ByRef a_KeitouRecNo As Short, ByRef a_KindOfNew As Boolean, ByRef plSDUParentNo As Integer)

        '親系統のＩＤ
        P_SDUParentNo = plSDUParentNo
        '新規作成か修正か
        P_KeitouRecNo = a_KeitouRecNo
        P_KindOfNew = a_KindOfNew

        DispKeitouToControl()

    End Sub

    ''' <summary>
    ''' Clears and hides every option, then checks the one that matches Syukei. The Bak boxes keep a
    ''' copy of the loaded text.
    ''' </summary>
    Private Sub DispKeitouToControl()

        Me.txtKeitouKigou.Text = RTrim(gblAce.GBL_KEITOU.Kigou)
        Me.txtKeitouMeisyou.Text = RTrim(gblAce.GBL_KEITOU.Meisyou)
        Me.txtKeitouKigouBak.Text = txtKeitouKigou.Text
        Me.txtKeitouMeisyouBak.Text = txtKeitouMeisyou.Text

        Dim i As Short

        For i = 0 To 13
            optKind(i).Checked = False
            optKind(i).Visible = False
        Next

        For i = 0 To 3
            fraKind(i).Visible = False
        Next

        ' Decodes the code back to an option. For 20102, 20102 \ 10000 = 2 and 20102 Mod 100 - 1 =
        ' 1, so optKind(1) is checked. For 10101 the quotient is 1, so optKind(13) is checked.
        ' Other codes check nothing.
        Select Case gblAce.GBL_KEITOU.Syukei \ 10000
            Case 1
                optKind(13).Checked = True
            Case 2
                optKind(CInt((gblAce.GBL_KEITOU.Syukei Mod 100) - 1)).Checked = True
        End Select


        ' Holds the checked option's index, or -1 when none is checked.
        txtOptSwitch.Text = -1
        For i = 0 To 13
            If optKind(i).Checked = True Then
                txtOptSwitch.Text = i
                Exit For
            End If
        Next

        '空調機器の算定（集計方法を変更不可にする）
        If P_KindOfNew = False Then
            cmdRefMech.Enabled = True
            cmdRefMech.Enabled = False
            ' When editing, the options stay hidden and lblSyukei shows the existing method as
            ' text, so the method cannot be changed.
            lblInpKeito(4).Visible = True

            For i = 0 To 3
                fraKind(i).Visible = False
            Next

            For i = 0 To 13
                optKind(i).Visible = False
            Next

            Me.lblSyukei.Text = GetKeitouKikimei(gblAce.GBL_KEITOU.Syukei, gblAce.GBL_KEITOU.EG, True)
            Select Case gblAce.GBL_KEITOU.Syukei \ 10000
                Case 1
                Case 2
            End Select
        Else
            For i = 0 To 3
                fraKind(i).Visible = False
            Next

            ' A new record can only choose between optKind(1) (20102) and optKind(13) (10101).
            Me.optKind(1).Visible = True
            Me.optKind(13).Visible = True

            Me.lblInpKeito(4).Visible = False
        End If

    End Sub



    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCANCEL.Click
        ' Tells EndChildForm that nothing was saved.
        LastCond = False
        Me.Close()
    End Sub


    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        'cmdOK_Clickメソッド
        On Error GoTo ErrorHandler
        GBLDebugTrace.ZZStart("frmMInpKeito:cmdOK_Click")
        ' Lets pending window messages run before the input is read.
        System.Windows.Forms.Application.DoEvents()

        Dim iRet As Short
        iRet = CheckInpKeitou()
        If iRet = 0 Then
            ' If the write fails, the form stays open.
            If Modify_Keitou() < 0 Then Exit Sub
            ' Runs while GBL_KEITOU still holds the written record; FormClosing then overwrites it
            ' from GBL_KEITOU_SDUP.
            frmMSelKeitoSDU.SetKeitou()
            GBL_Appli.GetActiveDocument.ModifiedFlag = True
            LastCond = True
            Me.Close()
        Else
            Exit Sub
        End If

        Exit Sub

ErrorHandler:
        GBLDebugTrace.TraceBack()

    End Sub


    ''' <summary>
    ''' Runs only once, on the first call: lays out the form, focuses the code box and sets
    ''' FrmActivateFlag, which lets the option handler start acting.
    ''' </summary>
    Public Sub FormActivate()

        If FrmActivateFlag = 0 Then
            'Form_Activateメソッド
            On Error GoTo ErrorHandler
            GBLDebugTrace.ZZStart("frmMInpKeito:Init")
            Call Me.Resize_Renamed()
            System.Windows.Forms.Application.DoEvents()
            Me.txtKeitouKigou.Focus()
            FrmActivateFlag = 1
        End If

        Exit Sub

ErrorHandler:
        GBLDebugTrace.TraceBack()

    End Sub

    ''' <summary>
    ''' Lists krm entries 1..nt, adding a used marker where flag is nonzero. no(j) maps each list
    ''' position back to its krm index. A valid pick copies that entry's name into the name box.
    ''' </summary>
    Private Sub cmdRefMech_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRefMech.Click
        Dim Keitou(150) As String
        Dim no(150) As Short
        Dim i, j As Short

        j = 0
        For i = 1 To nt
            j = j + 1
            If krm(i).flag = 0 Then
                Keitou(j) = Trim(krm(i).names)
            Else
                Keitou(j) = Trim(krm(i).names) & "［使用済］"
            End If
            no(j) = i
        Next
        ' If nt is 0 or less, nothing is listed, so the user sees a message and no dialog opens.
        If j = 0 Then
            Call MsgBox("MECHの系統情報はありません", MsgBoxStyle.Information, My.Application.Info.ProductName)
            Exit Sub
        End If

        frmSelMechKeitou.FormLoad()
        frmSelMechKeitou.DispMechKeitou(Keitou, j)
        frmSelMechKeitou.ShowDialog()
        ' no(0) is never assigned, so a dialog result of 0 leaves selectKrm at 0.
        selectKrm = no(frmSelMechKeitou.getselectKrm)
        frmSelMechKeitou.Close()
        frmSelMechKeitou = Nothing

        If selectKrm > 0 Then
            txtKeitouMeisyou.Text = Trim(krm(selectKrm).names)
        End If
        Exit Sub

    End Sub

    ''' <summary>
    ''' 初期処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub FormLoad()
        'Form_Loadメソッド
        On Error GoTo ErrorHandler
        GBLDebugTrace.ZZStart("frmMInpKeito:Form_Load")

        ' Must run first, because the rest of the form reads the control arrays.
        Call mInitCtrlArray()

        FrmActivateFlag = 0


        Dim i As Short
        ' Resets all 151 entries before EF5GET fills them, so no values are left over from an
        ' earlier load.
        For i = 0 To 150
            krm(i).Initialize()
        Next
        Call frmACE.Enabled_NO_OVERWRITE()
        '１系統取込
        Dim ret As Short

        ret = EF5GET(nt, krm)


        selectKrm = 0
        LastCond = False


        Exit Sub

ErrorHandler:
        GBLDebugTrace.TraceBack()

    End Sub


    Private Sub frmMInpKeito_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason

        'Form_QueryUnloadメソッド
        GBLDebugTrace.ZZStart("frmMInpKeito:Form_QueryUnload")
        ' Passes True only after a successful OK.
        frmMSelKeitoSDU.EndChildForm(LastCond)

        ' Restores the record from GBL_KEITOU_SDUP whichever way the form closes.
        gblAce.GBL_KEITOU = gblAce.GBL_KEITOU_SDUP

        eventArgs.Cancel = Cancel

    End Sub
    ''' <summary>
    ''' Makes the form fill the MDI client area and centres Picture1 in it, moving only X and Y.
    ''' Width is clamped to at least 594 times GBL_DPIFactorX. For example, a 1000x700 client with a
    ''' 600x400 panel puts it at (200, 150). With factor 1 and a 400-wide client, FW becomes 594, so
    ''' a 500-wide panel gets left = 47.
    ''' </summary>
    Public Sub Resize_Renamed()

        If IsInitializing Then
            Return
        End If

        If Me.WindowState <> System.Windows.Forms.FormWindowState.Minimized Then
            Me.SetBounds(0, 0, frmACE.GetMdiClient.ClientRectangle.Width, frmACE.GetMdiClient.ClientRectangle.Height)

            Dim Dialogleft As Integer
            Dim DialogTop As Integer
            Dim FW, FH As Integer
            FW = Me.ClientRectangle.Width
            If FW < 594 * DPIUtil.GBL_DPIFactorX Then
                FW = 594 * DPIUtil.GBL_DPIFactorX
            End If
            FH = Me.ClientRectangle.Height

            '常に中央に表示
            DialogTop = (FH - Me.Picture1.Height) / 2
            ' A panel larger than the form is pinned to the top-left edge instead of getting a
            ' negative offset.
            If DialogTop < 0 Then DialogTop = 0
            Dialogleft = (FW - Me.Picture1.Width) / 2
            If Dialogleft < 0 Then Dialogleft = 0
            Picture1.SetBounds(Dialogleft, DialogTop, 0, 0, BoundsSpecified.X Or BoundsSpecified.Y)

        End If
    End Sub

    Private Sub frmMInpKeito_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        Call frmACE.Enabled_NO_OVERWRITE()

    End Sub

    ''' <summary>
    ''' Unchecking in this handler raises the event again for the other buttons; those calls stop at
    ''' the first test because their sender is no longer checked.
    ''' </summary>
    Private Sub optKind_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        If eventSender.Checked Then
            Dim Index As Short = GetCtrlIndex(eventSender)
            Dim i As Short
            Dim iSyukei As Integer
            If FrmActivateFlag = 1 Then
                'optKind_Clickメソッド
                On Error GoTo ErrorHandler
                GBLDebugTrace.ZZStart("frmMInpKeito:optKind_Click " & Index)
                If Me.optKind(Index).Checked = True Then
                    ' Clears every other option by hand, so at most one of the 14 stays checked
                    ' whichever container each one sits in.
                    For i = 0 To 13
                        If i <> Index Then
                            If optKind(i).Checked = True Then
                                Me.optKind(i).Checked = False
                            End If
                        End If
                    Next
                    Call GetSyukei(iSyukei)
                    If iSyukei > 0 Then
                        ' Edition 0 is passed because a newly chosen method has no stored EG value
                        ' yet.
                        Me.lblSyukei.Text = GetKeitouKikimei(iSyukei, 0, True)
                    Else
                        Me.lblSyukei.Text = ""
                    End If
                End If
            End If

            Exit Sub

ErrorHandler:
            GBLDebugTrace.TraceBack()
        End If
    End Sub

    Private Sub txtKeitouMeisyou_KeyDown(ByVal sender As Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtKeitouMeisyou.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        ' Enter, like leaving the box, runs TextMaxLength on the name.
        If KeyCode = System.Windows.Forms.Keys.Enter Then
            TextMaxLength(CType(sender, TextBox))
        End If
    End Sub

    Private Sub txtKeitouMeisyou_KeyPress(ByVal sender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtKeitouMeisyou.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        MaxLengthCheck(CType(sender, TextBox), KeyAscii)
        eventArgs.KeyChar = Chr(KeyAscii)
        ' A KeyAscii set to 0 by MaxLengthCheck marks the key handled, so the character is
        ' dropped.
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub txtKeitouMeisyou_Leave(ByVal sender As Object, ByVal eventArgs As System.EventArgs) Handles txtKeitouMeisyou.Leave
        TextMaxLength(CType(sender, TextBox))
    End Sub
    ''' <summary>
    ''' Links the array slots to the designer controls. Removing each handler before adding it keeps
    ''' a repeated FormLoad from attaching optKind_CheckedChanged twice.
    ''' </summary>
    Private Sub mInitCtrlArray()
        GBLDebugTrace.ZZEnt("mInitCtrlArray")

        fraKind(0) = _fraKind_0
        fraKind(1) = _fraKind_1
        fraKind(2) = _fraKind_2
        fraKind(3) = _fraKind_3

        lblInpKeito(0) = _lblInpKeito_0
        lblInpKeito(1) = _lblInpKeito_1
        lblInpKeito(2) = _lblInpKeito_2
        lblInpKeito(3) = _lblInpKeito_3
        lblInpKeito(4) = _lblInpKeito_4

        optKind(0) = _optKind_0
        optKind(1) = _optKind_1
        optKind(2) = _optKind_2
        optKind(3) = _optKind_3
        optKind(4) = _optKind_4
        optKind(5) = _optKind_5
        optKind(6) = _optKind_6
        optKind(7) = _optKind_7
        optKind(8) = _optKind_8
        optKind(9) = _optKind_9
        optKind(10) = _optKind_10
        optKind(11) = _optKind_11
        optKind(12) = _optKind_12
        optKind(13) = _optKind_13

        RemoveHandler _optKind_0.CheckedChanged, AddressOf optKind_CheckedChanged
        RemoveHandler _optKind_1.CheckedChanged, AddressOf optKind_CheckedChanged
        RemoveHandler _optKind_2.CheckedChanged, AddressOf optKind_CheckedChanged
        RemoveHandler _optKind_3.CheckedChanged, AddressOf optKind_CheckedChanged
        RemoveHandler _optKind_4.CheckedChanged, AddressOf optKind_CheckedChanged
        RemoveHandler _optKind_5.CheckedChanged, AddressOf optKind_CheckedChanged
        RemoveHandler _optKind_6.CheckedChanged, AddressOf optKind_CheckedChanged
        RemoveHandler _optKind_7.CheckedChanged, AddressOf optKind_CheckedChanged
        RemoveHandler _optKind_8.CheckedChanged, AddressOf optKind_CheckedChanged
        RemoveHandler _optKind_9.CheckedChanged, AddressOf optKind_CheckedChanged
        RemoveHandler _optKind_10.CheckedChanged, AddressOf optKind_CheckedChanged
        RemoveHandler _optKind_11.CheckedChanged, AddressOf optKind_CheckedChanged
        RemoveHandler _optKind_12.CheckedChanged, AddressOf optKind_CheckedChanged
        RemoveHandler _optKind_13.CheckedChanged, AddressOf optKind_CheckedChanged
        AddHandler _optKind_0.CheckedChanged, AddressOf optKind_CheckedChanged
        AddHandler _optKind_1.CheckedChanged, AddressOf optKind_CheckedChanged
        AddHandler _optKind_2.CheckedChanged, AddressOf optKind_CheckedChanged
        AddHandler _optKind_3.CheckedChanged, AddressOf optKind_CheckedChanged
        AddHandler _optKind_4.CheckedChanged, AddressOf optKind_CheckedChanged
        AddHandler _optKind_5.CheckedChanged, AddressOf optKind_CheckedChanged
        AddHandler _optKind_6.CheckedChanged, AddressOf optKind_CheckedChanged
        AddHandler _optKind_7.CheckedChanged, AddressOf optKind_CheckedChanged
        AddHandler _optKind_8.CheckedChanged, AddressOf optKind_CheckedChanged
        AddHandler _optKind_9.CheckedChanged, AddressOf optKind_CheckedChanged
        AddHandler _optKind_10.CheckedChanged, AddressOf optKind_CheckedChanged
        AddHandler _optKind_11.CheckedChanged, AddressOf optKind_CheckedChanged
        AddHandler _optKind_12.CheckedChanged, AddressOf optKind_CheckedChanged
        AddHandler _optKind_13.CheckedChanged, AddressOf optKind_CheckedChanged

        GBLDebugTrace.ZZExit("mInitCtrlArray")
    End Sub

End Class
