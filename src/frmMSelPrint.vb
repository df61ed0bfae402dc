' Hosts a form of fourteen print-kind buttons that fills frmACE's MDI client area, with the button
' panel Picture1 centred inside it. FormLoad must run before the form is used: it fills the
' cmdPrintKind array, wires one shared click handler and resets the old-style flag. The first
' activation then shows and centres Picture1, and later resizes keep it centred. A click, if the
' key check passes, stores a chain code in GBL_CHAINFLAG, loads and shows frmMSelKeito, and hides
' this form. Closing re-enables frmACE, undoing what FormLoad disabled.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Friend Class frmMSelPrint
    Inherits System.Windows.Forms.Form
    '
    '  印刷メニュー選択
    '  空調機器の算定の印刷種類選択
    '
    Public cmdPrintKind(13) As System.Windows.Forms.Button
    ''' <summary>
    ''' Stays 0 until the first activation has shown and centred Picture1. FormLoad resets it, so
    ''' each reload repeats that step.
    ''' </summary>
    Private FrmActivateFlag As Short
    ''' <summary>
    ''' When True, both resize paths return before any layout is done.
    ''' </summary>
    Private IsInitializing As Boolean

#Region " frmMSelPrint_Resizeイベント --- リサイズ処理 "

    Private Sub frmMSelPrint_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
        On Error GoTo ERR_TRAP
        'DebugTrace開始
        GBLDebugTrace.ZZStart("frmMSelPrint:Form_Resize")

        If IsInitializing = True Then Exit Sub

        Resize_Renamed()

        '処理終了
        Exit Sub

' Errors raised during layout are traced here and swallowed, so a failed resize never reaches the
' form.
ERR_TRAP:
        GBLDebugTrace.TraceBack()
    End Sub

#End Region

#Region " cmdCLOSE_Clickイベント --- キャンセルボタン押下処理 "
    Private Sub cmdCLOSE_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCLOSE.Click
        Close()
        ' The close runs FormClosing first, which re-enables frmACE before focus returns to its
        ' print button.
        frmACE.cmdACPrn.Focus()
    End Sub
#End Region

#Region " cmdPrintKind_Clickイベント --- 印刷種別指定ボタン押下処理 "

    Private Sub cmdPrintKind_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        ' Position of the clicked button in cmdPrintKind, from 0 to 13.
        Dim Index As Short = GetCtrlIndex(eventSender)

        Dim ret As Boolean
        ' If the key check fails, the click does nothing.
        If GBLProtectWrapper.Check_Key = True Then

            Dim Index_2 As Short
            Dim Index_3 As Short
            Index_2 = Index + 1
            ' The chain code is the position plus 151, so codes run from 151 to 164. For example,
            ' button 7 gives 8 and then 158.
            Index_3 = 150 + Index_2
            ' The code is set before frmMSelKeito.FormLoad runs, so any use of it during that load
            ' sees the new code.
            GBL_CHAINFLAG = Index_3

            frmMSelKeito.FormLoad()

            ' Only code 158 (button 7) initialises the maker print information.
            If Index_3 = 158 Then
                Call MakerInfo.gInitMKPrnInfo()
            End If
            ' Codes 160 to 164 (buttons 9 to 13) force old style off, both on the checkbox and in
            ' the global.
            If Index_3 >= 160 Then
                Me.chkOldStyle.Checked = False
                GBL_OldStyle = False
            End If

            'MDIChildを表示。
            frmMSelKeito.Show()
            ' This form is hidden rather than closed. If frmMSelKeito's activation reports
            ' failure, that form is closed again.
            Me.Hide()
            ret = frmMSelKeito.Activate_Renamed()
            If ret = False Then frmMSelKeito.Close()
        End If


    End Sub

#End Region

    ''' <summary>
    ''' Delegates to FormActivated so callers outside the form can trigger the first-activation
    ''' layout.
    ''' </summary>
    Sub Activate_Renamed()
        FormActivated()
    End Sub


#Region " frmMSelPrint_Activateイベント --- フォームのアクティベート処理 "

    Sub FormActivated()
        On Error GoTo ERR_TRAP
        'DebugTrace開始
        GBLDebugTrace.ZZStart("frmMSelPrint:Form_Activate")

        ' Only the first activation makes Picture1 visible before centring it. Later activations
        ' leave layout to the Resize handler.
        If FrmActivateFlag = 0 Then
            Me.Picture1.Visible = True
            Resize_Renamed()
            FrmActivateFlag = 1
        End If

        '処理終了
        Exit Sub

ERR_TRAP:
        GBLDebugTrace.TraceBack()
    End Sub

#End Region

#Region " frmMSelPrint_Loadイベント --- フォームのロード処理 "
    Public Sub FormLoad()

        GBLDebugTrace.ZZStart("frmMSelPrint:Form_Load")

        FrmActivateFlag = 0
        ' This has to run before anything reads cmdPrintKind or clicks a button.
        mInitCtrlArray()
        Picture1.Visible = False

        ' Each load starts with old style off.
        GBL_OldStyle = False
        Me.chkOldStyle.Checked = False
        ' Paired with Enabled_OK_OVERWRITE in FormClosing.
        frmACE.Enabled_NO_OVERWRITE()

    End Sub

#End Region

#Region " Resize_Renamedプロシージャ --- フォームのリサイズ処理 "

    Public Sub Resize_Renamed()
        '  印刷メニュー選択/空調機器の算定の印刷種類選択 画面の リサイズ
        Dim Wleft As Integer, WTop As Integer

        If IsInitializing = True Then Exit Sub

        If Me.WindowState = System.Windows.Forms.FormWindowState.Minimized Then
            ' 最小化されている場合は何もしない
            Exit Sub
        End If

        ' The form is stretched to the MDI client area and then laid out within its own client
        ' rectangle.
        Me.SetBounds(0, 0, frmACE.GetMdiClient.ClientRectangle.Width, frmACE.GetMdiClient.ClientRectangle.Height)
        Dim ClientWidth As Integer
        ClientWidth = Me.ClientRectangle.Width
        ' Layout never assumes a client area smaller than 594 by 357 scaled units. For example, at
        ' an X factor of 1.5 the width is raised to at least 891.
        If ClientWidth < 594 * DPIUtil.GBL_DPIFactorX Then ClientWidth = CInt(594 * DPIUtil.GBL_DPIFactorX)
        Dim ClientHeight As Integer
        ClientHeight = Me.ClientRectangle.Height
        If ClientHeight < 357 * DPIUtil.GBL_DPIFactorY Then ClientHeight = CInt(357 * DPIUtil.GBL_DPIFactorY)
        ' The status bar height is removed so Picture1 is centred in the space above it.
        ClientHeight = ClientHeight - StatusBar1.Height


        ' For example, a client width of 800 and a panel width of 600 give 100. A panel wider than
        ' the client clamps to 0, keeping its left edge visible.
        Wleft = CInt((ClientWidth - Picture1.Width) / 2)
        If Wleft < 0 Then Wleft = 0
        WTop = CInt((ClientHeight - Picture1.Height) / 2)
        If WTop < 0 Then WTop = 0
        ' Only X and Y are specified, so the zero width and height are ignored and the panel keeps
        ' its size.
        Picture1.SetBounds(Wleft, WTop, 0, 0, System.Windows.Forms.BoundsSpecified.X Or System.Windows.Forms.BoundsSpecified.Y)

    End Sub

#End Region

#Region " frmMSelPoint_QueryUnloadイベント --- 終了スルーの確認 "
    Private Sub frmMSelPrint_FormClosing(ByVal EventSender As System.Object, ByVal EventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Cancel is written back unchanged, so this handler never stops the close.
        Dim Cancel As Boolean = EventArgs.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = EventArgs.CloseReason
        frmACE.EndChildForm()
        EventArgs.Cancel = Cancel
        frmACE.Enabled_OK_OVERWRITE()
    End Sub
#End Region

#Region " chkOldStyle_CheckedChangedイベント --- 旧様式で印刷チェックボックス変更処理 "
    Private Sub chkOldStyle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOldStyle.CheckedChanged
        ' Keeps GBL_OldStyle matching the checkbox, including when code unchecks it.
        GBL_OldStyle = Me.chkOldStyle.Checked
    End Sub
#End Region

#Region " mInitCtrlArrayプロセージャー --- ボタンコントロール配列登録処理 "
    '/////////////////////////////////////////////////////////////////////////////////
    'コントロール配列への登録処理
    '/////////////////////////////////////////////////////////////////////////////
    Private Sub mInitCtrlArray()

        GBLDebugTrace.ZZEnt("mInitCtrlArray")

        cmdPrintKind(0) = _cmdPrintKind_0
        cmdPrintKind(1) = _cmdPrintKind_1
        cmdPrintKind(2) = _cmdPrintKind_2
        cmdPrintKind(3) = _cmdPrintKind_3
        cmdPrintKind(4) = _cmdPrintKind_4
        cmdPrintKind(5) = _cmdPrintKind_5
        cmdPrintKind(6) = _cmdPrintKind_6
        cmdPrintKind(7) = _cmdPrintKind_7
        cmdPrintKind(8) = _cmdPrintKind_8
        cmdPrintKind(9) = _cmdPrintKind_9
        cmdPrintKind(10) = _cmdPrintKind_10
        cmdPrintKind(11) = _cmdPrintKind_11
        cmdPrintKind(12) = _cmdPrintKind_12
        cmdPrintKind(13) = _cmdPrintKind_13

        ' Removing the handler first makes repeated FormLoad calls safe. Without this, each reload
        ' would attach another copy and one click would open the selection form several times.
        RemoveHandler _cmdPrintKind_0.Click, AddressOf Me.cmdPrintKind_Click
        RemoveHandler _cmdPrintKind_1.Click, AddressOf Me.cmdPrintKind_Click
        RemoveHandler _cmdPrintKind_2.Click, AddressOf Me.cmdPrintKind_Click
        RemoveHandler _cmdPrintKind_3.Click, AddressOf Me.cmdPrintKind_Click
        RemoveHandler _cmdPrintKind_4.Click, AddressOf Me.cmdPrintKind_Click
        RemoveHandler _cmdPrintKind_5.Click, AddressOf Me.cmdPrintKind_Click
        RemoveHandler _cmdPrintKind_6.Click, AddressOf Me.cmdPrintKind_Click
        RemoveHandler _cmdPrintKind_7.Click, AddressOf Me.cmdPrintKind_Click
        RemoveHandler _cmdPrintKind_8.Click, AddressOf Me.cmdPrintKind_Click
        RemoveHandler _cmdPrintKind_9.Click, AddressOf Me.cmdPrintKind_Click
        RemoveHandler _cmdPrintKind_10.Click, AddressOf Me.cmdPrintKind_Click
        RemoveHandler _cmdPrintKind_11.Click, AddressOf Me.cmdPrintKind_Click
        RemoveHandler _cmdPrintKind_12.Click, AddressOf Me.cmdPrintKind_Click
        RemoveHandler _cmdPrintKind_13.Click, AddressOf Me.cmdPrintKind_Click

        AddHandler _cmdPrintKind_0.Click, AddressOf Me.cmdPrintKind_Click
        AddHandler _cmdPrintKind_1.Click, AddressOf Me.cmdPrintKind_Click
        AddHandler _cmdPrintKind_2.Click, AddressOf Me.cmdPrintKind_Click
        AddHandler _cmdPrintKind_3.Click, AddressOf Me.cmdPrintKind_Click
        AddHandler _cmdPrintKind_4.Click, AddressOf Me.cmdPrintKind_Click
        AddHandler _cmdPrintKind_5.Click, AddressOf Me.cmdPrintKind_Click
        AddHandler _cmdPrintKind_6.Click, AddressOf Me.cmdPrintKind_Click
        AddHandler _cmdPrintKind_7.Click, AddressOf Me.cmdPrintKind_Click
        AddHandler _cmdPrintKind_8.Click, AddressOf Me.cmdPrintKind_Click
        AddHandler _cmdPrintKind_9.Click, AddressOf Me.cmdPrintKind_Click
        AddHandler _cmdPrintKind_10.Click, AddressOf Me.cmdPrintKind_Click
        AddHandler _cmdPrintKind_11.Click, AddressOf Me.cmdPrintKind_Click
        AddHandler _cmdPrintKind_12.Click, AddressOf Me.cmdPrintKind_Click
        AddHandler _cmdPrintKind_13.Click, AddressOf Me.cmdPrintKind_Click

        GBLDebugTrace.ZZExit("mInitCtrlArray")

    End Sub

#End Region

#Region "ダイアログテンプレートのタイトル変更 "

    ''' <summary>
    ''' Index of the window style word for GetWindowLongW and SetWindowLongW.
    ''' </summary>
    Const GWL_STYLE As Integer = (-16)

    Declare Auto Function GetWindowLongW Lib "user32.dll" (ByVal hWnd As System.IntPtr, ByVal nIndex As Integer) As Integer
    Declare Auto Function SetWindowLongW Lib "user32.dll" (ByVal hWnd As System.IntPtr, ByVal nIndex As Integer, ByVal dwNewLong As Integer) As Integer

    Const WM_CREATE As Integer = &H1


    Protected Overrides Sub WndProc(ByRef m As Message)
        Select Case m.Msg
            Case WM_CREATE
                'フォームのタイトルバー（キャプション）を取り除く
                Dim oldStyle As UInt32 = CUInt(GetWindowLongW(Me.Handle, GWL_STYLE))

                ' Clears the WS_CAPTION bits while the window is being created, before the base
                ' class handles the message.
                SetWindowLongW(Me.Handle, GWL_STYLE, CInt(oldStyle And Not &HC00000))

            Case Else
        End Select

        ' Every message, WM_CREATE included, still reaches the base handler.
        MyBase.WndProc(m)
    End Sub


#End Region

End Class
