' Shows a print-settings form as an MDI child of the main form, where header, footer and
' page-number options are edited before output is started by one of three buttons. The caller sets
' it up through SetParentForm, SetPrintDialog, SetTitle and SetCloseFlag, then calls a FormLoad
' overload. FormLoad loads stored page settings from PGSGET into the controls and enables them
' according to the print rights passed in. A print button copies the controls back into
' GBL_PageSet, saves them through PGSPUT and runs the parent form's gExecPrint. The close flag
' then decides whether the print dialog is reactivated and how the form closes and hands control
' back to its parent. While the user types, text boxes are kept within their length limits and a
' page-number sample label is rebuilt.
Option Strict Off
Option Explicit On

Partial Friend Class frmPrnSelect
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Form that opened this one; FormLoadMain hides it unless it is the main form, and mExecClose
    ''' shows it again, may call its EndChildProc, and then clears this reference.
    ''' </summary>
    Private PVTparentFrm As Object
    ''' <summary>
    ''' Print dialog object handed in by the caller; its Icon is cleared on assignment and it is
    ''' passed to gFrmPreviewActivate after printing.
    ''' </summary>
    Private PVTPrnDialog As Object

    ''' <summary>
    ''' Main form captured in SetParentForm; ResizeControl and mGetClientRect read its MDI client
    ''' rectangle, so SetParentForm must run before the form is laid out.
    ''' </summary>
    Private PVTMainFrm As Object
    Private miCloseFlg As Short 'プリンタ印刷後の処理        0:画面を表示する
    ''                       1:メインフォームを表示し閉じる
    ''                       2:メインフォームのEndChildProcを呼ぶ
    Private mblPrintHF As Boolean        'ヘッダ・フッタ印刷権限あり
    Private mblPrintPageNo As Boolean    'ページ番号印刷権限あり
    ''' <summary>
    ''' While True, the Resize handler returns without laying out controls.
    ''' </summary>
    Private IsInitializing As Boolean
    ''' <summary>
    ''' Caption applied in FormLoadMain, so SetTitle must be called before FormLoad for the title to
    ''' show.
    ''' </summary>
    Private PVTTitle As String
    ''' <summary>
    ''' Read by mMainFormEndChildProc and mGetClientRect; at its default of 0, closing does not
    ''' notify the main form and no minimum size is applied.
    ''' </summary>
    Private g_KeyValue As Short          '呼出し元キー（1:SH 2 3:ABC 4:SH）


    ' SetWindowLong API呼び出しに必要な定数／宣言を追加
    Public Declare Auto Function GetWindowLongW Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal nIndex As Integer) As Integer
    Public Declare Auto Function SetWindowLongW Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal nIndex As Integer, ByVal dwNewLong As Integer) As Integer

    ''' <summary>
    ''' GWL_STYLE selects the window style word for GetWindowLongW and SetWindowLongW, and
    ''' WS_CAPTION holds the title-bar style bits that WndProc clears.
    ''' </summary>
    Private Const GWL_STYLE As Integer = (-16)
    Private Const WS_CAPTION As Long = &HC00000


    '
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)

        ' 无边框BUG修复 2012/11/27
        Select Case m.Msg
            Case &H1
                ' フォーム表示時の処理

                ' SetWindowLong API呼び出しフレーム表示するように変更(バグ修正) 2012/11/27
                Dim lWndStyle As UInteger

                ' On message 1 (WM_CREATE), the caption bits are masked out of the window style
                ' before the base class handles the message, so the form is created without a
                ' title bar.
                lWndStyle = GetWindowLongW(Me.Handle, GWL_STYLE)
                Call SetWindowLongW(Me.Handle, GWL_STYLE, lWndStyle And Not WS_CAPTION)
        End Select
        ' 无边框BUG修复 2012/11/27
        MyBase.WndProc(m)
    End Sub

    '''''
    '''''    ＰＧ名称　　　：ｆｒｍＰｒｎＳｅｌｅｃｔ.ｃｌｓ
    '''''
    '''''    機能　　　　　：印刷システム選択フォーム
    '''''
    '''''    機能説明　　　：プリンタ印刷／ﾌﾟﾚﾋﾞｭｰ／ＰＤＦ出力選択
    '''''
    '''''    追　加　　　　：1997/08/29
    '''''
    Public Sub SetParentForm(ByRef poParentFrm As Object)
        GBLDebugTrace.ZZEnt("SetParentForm")
        PVTparentFrm = poParentFrm
        ' Both the main-form reference and MdiParent come from GBL_Appli.GetMainForm, not from the
        ' argument, so this form is always an MDI child of the main form whoever opened it.
        PVTMainFrm = AppMain.GBL_Appli.GetMainForm
        Me.MdiParent = AppMain.GBL_Appli.GetMainForm
        GBLDebugTrace.ZZExit("SetParentForm")
    End Sub
    ''
    ''    印刷ダイアログの設定
    ''
    Public Sub SetPrintDialog(ByRef poPrnDialog As Object)
        GBLDebugTrace.ZZEnt("SetParentForm")
        PVTPrnDialog = poPrnDialog
        ' The dialog is late-bound, so any object with a settable Icon property is accepted; one
        ' without it raises a run-time error here.
        PVTPrnDialog.Icon = Nothing
        GBLDebugTrace.ZZExit("SetParentForm")
    End Sub
    ''
    ''    くくりタイトルの設定
    ''
    Public Sub SetTitle(ByRef pcTitle As String)
        GBLDebugTrace.ZZEnt("SetTitle")
        PVTTitle = pcTitle
        GBLDebugTrace.ZZExit("SetTitle")
    End Sub
    ''
    ''    クローズフラグの設定
    ''
    Public Sub SetCloseFlag(ByVal piCloseFlg As Short)
        GBLDebugTrace.ZZEnt("SetCloseFlag")
        ' 0 or 1 makes mExecClose close this form and reshow the parent, and 2 makes it close and
        ' call the parent's EndChildProc; any other value makes mExecClose skip closing and makes
        ' mExecPrint skip its post-print step.
        miCloseFlg = piCloseFlg
        GBLDebugTrace.ZZExit("SetCloseFlag")
    End Sub


    Private Sub cmdCLOSE_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCLOSE.Click
        ' Closes without printing, so mExecClose does not reactivate the print dialog.
        GBLDebugTrace.ZZEnt("cmdCLOSE_Click")

        '2022/08/09 cmdCLOSE_Clickのフローを修正
        Call mExecClose(False)

        GBLDebugTrace.ZZExit("cmdCLOSE_Click")
    End Sub

    Private Sub cmdPrintStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPDF.Click, cmdPreview.Click, cmdStart.Click
        GBLDebugTrace.ZZEnt("cmdPrintStart_Click")

        ' The three output buttons share this handler and are told apart by their Tag, read with
        ' Val; a missing or non-numeric Tag gives kind 0.
        Call mExecPrint(CShort(Val(sender.Tag)))

        GBLDebugTrace.ZZExit("cmdPrintStart_Click")
    End Sub

    Private Sub mExecPrint(ByVal piKind As Short)
        Dim wiIRKEKA As Short
        Dim wobjDocument As Document

        GBLDebugTrace.ZZEnt("mExecPrint")

        ' Order matters: the controls are copied into GBL_PageSet first, so the clone kept in
        ' GBL_PageSet_EXT and the data written by PGSPUT both match what is on screen.
        Call mRestoreInputData()
        '更新情報の退避
        GBL_PageSet_EXT.PAGESETData = GBL_PageSet.Clone
        ' The page counter in the saved copy restarts at 0 for each print run.
        GBL_PageSet_EXT.iPage = 0
        wiIRKEKA = PGSPUT(GBL_PageSet)
        'ドキュメントを更新するように設定
        wobjDocument = AppMain.GBL_Appli.GetActiveDocument
        ' Marks the active document as changed because the page settings were just saved;
        ' GetActiveDocument must return a document here, or the property set fails.
        wobjDocument.ModifiedFlag = True
        wobjDocument = Nothing
        ''
        PVTparentFrm.gExecPrint(piKind)
        ' After the parent prints, flag 0 keeps this form open and reactivates the print dialog,
        ' while flags 1 and 2 close through mExecClose(True), which reactivates the dialog after
        ' closing.
        Select Case miCloseFlg
            Case 0   '画面を表示する
                Call gFrmPreviewActivate(PVTPrnDialog)
            Case 1   'メインフォームを表示し閉じる
                Call mExecClose(True)
            Case 2    'メインフォームのEndChildProcを呼ぶ
                Call mExecClose(True)
        End Select
        '
        GBLDebugTrace.ZZExit("mExecPrint")
    End Sub
    ''
    ''    ヘッダ・フッタ印刷ありのページ番号印刷なし
    ''
    Public Sub FormLoad()
        GBLDebugTrace.ZZEnt("FormLoad")
        ' Both rights are granted, so every header, footer and page-number control can be used.
        mblPrintHF = True
        mblPrintPageNo = True
        Call FormLoadMain()
        GBLDebugTrace.ZZExit("FormLoad")
    End Sub
    ''
    ''    印刷権限の設定によってフォームロード
    ''
    Public Sub FormLoad(ByVal pblPrintHF As Boolean, _
                        ByVal pblPrintPageNo As Boolean)
        GBLDebugTrace.ZZEnt("FormLoad")
        ' Rights must be stored before FormLoadMain, because mEnabledControl reads them to enable
        ' the panels and force checkboxes off.
        mblPrintHF = pblPrintHF
        mblPrintPageNo = pblPrintPageNo
        Call FormLoadMain()
        GBLDebugTrace.ZZExit("FormLoad")
    End Sub
    ''
    ''　　　ページ設定の初期値を表示する
    ''
    Private Sub FormLoadMain()
        Dim wPageSet As PAGESET
        Dim wiIRKEKA As Short
        GBLDebugTrace.ZZEnt("FormLoadMain")

        ' Hides the caller while this form is up unless the caller is the main form; PVTparentFrm
        ' must already be set by SetParentForm, or this line fails.
        If PVTparentFrm IsNot AppMain.GBL_Appli.GetMainForm Then PVTparentFrm.Visible = False
        '
        ''    初期値表示
        wiIRKEKA = PGSGET(wPageSet)
        ''   既にページ設定がされている場合は,その値を表示する
        If wiIRKEKA > -1 Then
            ' A PGSGET result of -1 or less means no stored settings, so the designer defaults
            ' stay on screen.
            Call mInitDisp(wPageSet)
        End If
        ' Margin limits depend on the current paper setting and are recomputed on every load.
        Call gResetMargin()
        Call mEnabledControl()

        Me.Text = PVTTitle

        GBLDebugTrace.ZZExit("FormLoadMain")
    End Sub
    ''
    ''    コントロールを使用不可にする
    ''
    Private Sub mEnabledControl()
        GBLDebugTrace.ZZEnt("mEnabledControl")

        'ヘッダ・フッタ印刷権限なし
        pnlHeader.Enabled = mblPrintHF
        pnlFooter.Enabled = mblPrintHF
        ' Without header/footer rights both checkboxes are forced off, which also raises
        ' chkBox_CheckedChanged for any box that was ticked.
        If mblPrintHF = False Then
            _chkHF_0.Checked = False
            _chkHF_1.Checked = False
        End If
        'ページ番号印刷権限なし
        pnlPageNo.Enabled = mblPrintPageNo
        If mblPrintPageNo = False Then chkPrintPageNo.Checked = False
        ' Applied explicitly for all three boxes because CheckedChanged fires only on a change;
        ' each group's dependent controls then follow the current check state, including states
        ' just loaded by mInitDisp.
        Call mEnabledControlChkOnOff(_chkHF_0)
        Call mEnabledControlChkOnOff(_chkHF_1)
        Call mEnabledControlChkOnOff(chkPrintPageNo)

        ''体験版
        If AppMain.GBLProtectWrapper.trial Then
            ' In trial mode only the preview button stays usable.
            cmdStart.Enabled = False
            cmdPDF.Enabled = False
        End If
        ' SpinButton制御コントロールが集約された場合テキストボックスを探して、イベントを設定

        Dim ctl As Control = Nothing
        ' Each spinner holds an inner TextBox; hooking its TextChanged lets a blank entry be
        ' refilled with the spinner's current Value.
        For Each ctl In spnStartNo.Controls
            If TypeOf ctl Is TextBox Then
                AddHandler ctl.TextChanged, AddressOf spnStartNo_TextChanged
            End If
        Next

        ' Only the start-number handler also rebuilds the page-number sample; the pitch and margin
        ' handlers just refill blanks.
        For Each ctl In spnPitch.Controls
            If TypeOf ctl Is TextBox Then
                AddHandler ctl.TextChanged, AddressOf mUpDownDummyFunc_spnPitch
            End If
        Next

        For Each ctl In _spnMargin_0.Controls
            If TypeOf ctl Is TextBox Then
                AddHandler ctl.TextChanged, AddressOf mUpDownDummyFunc_spnMargin_0
            End If
        Next

        For Each ctl In _spnMargin_1.Controls
            If TypeOf ctl Is TextBox Then
                AddHandler ctl.TextChanged, AddressOf mUpDownDummyFunc_spnMargin_1
            End If
        Next

        GBLDebugTrace.ZZExit("mEnabledControl")
    End Sub
    ''
    ''    各チェックボックスON/OFF毎のコントロールの使用不可
    ''
    Private Sub mEnabledControlChkOnOff(ByRef pochkbox As Object)
        Dim wiKind As Short
        Dim wblCheck As Boolean

        GBLDebugTrace.ZZEnt("mEnabledControlChkOnOff")
        ' Tag selects the group: 0 header, 1 footer, 2 page number; any other Tag changes nothing.
        ' The argument is late-bound and needs Tag and Checked properties.
        wiKind = Val(pochkbox.Tag)
        wblCheck = pochkbox.Checked
        Select Case wiKind
            Case 0
                'ヘッダ
                _txtHF_0.Enabled = wblCheck
                _cmdBukkenName_0.Enabled = wblCheck
                Panel2.Enabled = wblCheck
                _spnMargin_0.Enabled = wblCheck
                Label2.Enabled = wblCheck
                Label10.Enabled = wblCheck

            Case 1
                'フッタ
                _txtHF_1.Enabled = wblCheck
                _cmdBukkenName_1.Enabled = wblCheck
                Panel4.Enabled = wblCheck
                _spnMargin_1.Enabled = wblCheck
                Label3.Enabled = wblCheck
                Label11.Enabled = wblCheck

            Case 2
                'ページ番号
                _txtPrePost_0.Enabled = wblCheck
                _txtPrePost_1.Enabled = wblCheck
                spnStartNo.Enabled = wblCheck
                spnPitch.Enabled = wblCheck
                Label5.Enabled = wblCheck
                Label6.Enabled = wblCheck
                Label7.Enabled = wblCheck
                Label8.Enabled = wblCheck
                Label9.Enabled = wblCheck
                lblDispImage.Enabled = wblCheck

        End Select
        GBLDebugTrace.ZZExit("mEnabledControlChkOnOff")
    End Sub

    Private Sub chkBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _chkHF_0.CheckedChanged, _chkHF_1.CheckedChanged, chkPrintPageNo.CheckedChanged

        On Error GoTo LocalError
        GBLDebugTrace.ZZStart("frmPrnSelect.Form_Resize")

        ' The sender is the checkbox itself, whose Tag picks the controls to enable or disable.
        Call mEnabledControlChkOnOff(sender)

        Exit Sub
LocalError:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' When the user clears the pitch spinner's text, the spinner's Value is written back as text;
    ''' this raises TextChanged again, but the text is no longer blank, so it stops there.
    ''' </summary>
    Private Sub mUpDownDummyFunc_spnPitch(ByVal eventSender As Object, ByVal e As System.EventArgs)
        Dim wpitch As String
        GBLDebugTrace.ZZEnt("mUpDownDummyFunc_spnPitch")

        wpitch = Me.spnPitch.Value 'spnPitchが空の場合値を設定
        If Trim(eventSender.Text) = "" Then
            eventSender.Text = wpitch
        End If

        GBLDebugTrace.ZZExit("mUpDownDummyFunc_spnPitch")
    End Sub

    ''' <summary>
    ''' Same refill as for the pitch spinner, applied to the header margin spinner.
    ''' </summary>
    Private Sub mUpDownDummyFunc_spnMargin_0(ByVal eventSender As Object, ByVal e As System.EventArgs)
        Dim wpitch As String
        GBLDebugTrace.ZZEnt("mUpDownDummyFunc_spnMargin_0")

        wpitch = Me._spnMargin_0.Value 'spnPitchが空の場合値を設定
        If Trim(eventSender.Text) = "" Then
            eventSender.Text = wpitch
        End If

        GBLDebugTrace.ZZExit("mUpDownDummyFunc_spnMargin_0")
    End Sub

    ''' <summary>
    ''' Same refill as for the pitch spinner, applied to the footer margin spinner.
    ''' </summary>
    Private Sub mUpDownDummyFunc_spnMargin_1(ByVal eventSender As Object, ByVal e As System.EventArgs)
        Dim wpitch As String
        GBLDebugTrace.ZZEnt("mUpDownDummyFunc_spnMargin_1")

        wpitch = Me._spnMargin_1.Value 'spnPitchが空の場合値を設定
        If Trim(eventSender.Text) = "" Then
            eventSender.Text = wpitch
        End If

        GBLDebugTrace.ZZExit("mUpDownDummyFunc_spnMargin_1")
    End Sub

    '''''
    '''''    ＰＧ名称　　　：mInitDisp
    '''''
    '''''    機能　　　　　：初期値を表示
    '''''
    '''''    作　成　　　　：1997/08/19
    '''''
    Private Sub mInitDisp(ByRef poPageSet As PAGESET)
        GBLDebugTrace.ZZEnt("mInitDisp")

        'ヘッダ
        _chkHF_0.Checked = IIf(poPageSet.HeadFlag = 1, True, False)
        ' Stored texts are right-trimmed, so trailing spaces in the saved values do not reach the
        ' boxes.
        _txtHF_0.Text = RTrim(poPageSet.HeadText)
        _optPHAlign0_0.Checked = IIf(poPageSet.HeadPos = 0, True, False)
        _optPHAlign0_1.Checked = IIf(poPageSet.HeadPos = 1, True, False)
        _optPHAlign0_2.Checked = IIf(poPageSet.HeadPos = 2, True, False)
        _spnMargin_0.Value = poPageSet.HeadMargin

        'フッタ
        _chkHF_1.Checked = IIf(poPageSet.FootFlag = 1, True, False)
        _txtHF_1.Text = RTrim(poPageSet.FootText)
        _optPHAlign1_0.Checked = IIf(poPageSet.FootPos = 0, True, False)
        _optPHAlign1_1.Checked = IIf(poPageSet.FootPos = 1, True, False)
        _optPHAlign1_2.Checked = IIf(poPageSet.FootPos = 2, True, False)
        _spnMargin_1.Value = poPageSet.FootMargin

        'ページ番号
        chkPrintPageNo.Checked = IIf(poPageSet.PageFlag = 1, True, False)
        spnStartNo.Value = poPageSet.PageStart
        spnPitch.Value = poPageSet.PagePitch
        _txtPrePost_0.Text = RTrim(poPageSet.PreText)
        _txtPrePost_1.Text = RTrim(poPageSet.PostText)

        ' The sample label is rebuilt from the values just loaded.
        Call mDispNoImage()

        GBLDebugTrace.ZZExit("mInitDisp")
    End Sub
    ''''
    ''''    ＰＧ名称　　　：mExecClose
    ''''
    ''''    機能　　　　　：クローズ
    ''''
    ''''    機能説明　　　：クローズ
    ''''
    ''''    戻り値　　　　：クローズフラグは設定されれば
    ''''                      クローズ（画面を表示する）
    ''''                      クローズ後メインフォームを表示
    ''''                  されなければ
    ''''                      親フォームEndChildProc
    ''''
    ''''    作　成　　　　：1997/08/17
    ''''

    Private Sub mExecClose(ByVal pblExecPrint As Boolean)
        GBLDebugTrace.ZZEnt("mExecClose")
        ' Me.Close runs before the parent is reshown; for flags 0 and 1 a main-form caller is also
        ' notified through mMainFormEndChildProc.
        Select Case miCloseFlg
            Case 0, 1   '画面を表示する／メインフォームを表示し閉じる
                Me.Close()
                If PVTparentFrm Is AppMain.GBL_Appli.GetMainForm Then
                    Call mMainFormEndChildProc()
                End If
                PVTparentFrm.Visible = True
            Case 2    'メインフォームのEndChildProcを呼ぶ
                Me.Close()
                PVTparentFrm.EndChildProc(Me)
        End Select
        'ダイアログの表示
        If pblExecPrint Then
            ' Only on the print path is the print dialog reactivated, after this form has closed.
            Call gFrmPreviewActivate(PVTPrnDialog)
        End If
        ' Both references are dropped, so any later call that uses the parent or main form needs
        ' SetParentForm again.
        PVTparentFrm = Nothing
        PVTMainFrm = Nothing
        GBLDebugTrace.ZZExit("mExecClose")
    End Sub
    '
    '    ＰＧ名称　　　：mMainFormEndChildProc
    '
    '    機能　　　　　：メインフォームのEndChildProcを呼ぶ
    '
    '    機能説明　　　：メインフォームのEndChildProcを呼ぶ
    '
    '    戻り値　　　　：なし
    '
    '    作　成　　　　：1997/08/30
    '
    Private Sub mMainFormEndChildProc()
        GBLDebugTrace.ZZEnt("mMainFormEndChildProc")

        ' Only key value 1 calls the parent's EndChildProc; 2, 3, 4 and any other value do
        ' nothing.
        Select Case g_KeyValue
            Case 1
                ''メインフォームより呼ぶ
                PVTparentFrm.EndChildProc(Me)
            Case 2
            Case 3
            Case 4
        End Select
        GBLDebugTrace.ZZExit("mMainFormEndChildProc")
    End Sub

    Private Sub frmPrnSelect_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize

        On Error GoTo LocalError

        GBLDebugTrace.ZZStart("frmPrnSelect.Form_Resize")

        ' Resize events raised while the form is being set up are ignored.
        If IsInitializing = True Then
            Exit Sub
        End If

        Call Me.ResizeControl()

        Exit Sub
LocalError:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub
    ' _DPI_CHG_
    Public Sub ResizeControl()
        Dim wWidth As Integer
        Dim wHeight As Integer

        GBLDebugTrace.ZZEnt("ResizeControl")

        If Me.WindowState <> System.Windows.Forms.FormWindowState.Minimized Then
            ' The form is stretched over the main form's whole MDI client area, then pnlMain is
            ' centred in the size from mGetClientRect. For example, a width of 1000 and a 600-wide
            ' panel give X = 200. CInt rounds halves to even, so a spare width of 201 gives 100.
            Me.SetBounds(CInt(0), CInt(0), CInt(PVTMainFrm.GetMdiClient.ClientRectangle.Width), CInt(PVTMainFrm.GetMdiClient.ClientRectangle.Height))

            '最低サイズの設定
            Call mGetClientRect(wWidth, wHeight)

            'フォーム位置の設定
            pnlMain.SetBounds(CInt((wWidth - pnlMain.Width) / 2), CInt((wHeight - pnlMain.Height) / 2), 0, 0, Windows.Forms.BoundsSpecified.X Or Windows.Forms.BoundsSpecified.Y)
        End If

        GBLDebugTrace.ZZExit("ResizeControl")
    End Sub

    '
    '    ＰＧ名称　　　：mGetClientRect
    '
    '    機能　　　　　：ウィンドウの最低サイズを取得する
    '
    '    機能説明　　　：ウィンドウの最低サイズを取得する
    '
    '    作　成　　　　：1997/08/30
    '
    Private Sub mGetClientRect(ByRef plww As Integer, _
                               ByRef plhh As Integer)
        Dim lw, lh As Integer
        GBLDebugTrace.ZZEnt("mGetFormMinSize")
        ' Starts from the main form's MDI client size and raises it to a minimum scaled by the DPI
        ' factors for key values 2, 3 and 4; key value 1 and any other value return the client
        ' size unchanged.
        lw = PVTMainFrm.GetMdiClient.ClientRectangle.Width
        lh = PVTMainFrm.GetMdiClient.ClientRectangle.Height

        Select Case g_KeyValue
            Case 1 'SH

            Case 2
                ''このフォームのメニューバーがご
                If lw < 594 * DPIUtil.GBL_DPIFactorX Then lw = 594 * DPIUtil.GBL_DPIFactorX
                If lh < 357 * DPIUtil.GBL_DPIFactorY Then lh = (357 * DPIUtil.GBL_DPIFactorY)

            Case 3 'ABC
                ' Example: with a factor of 1.5 the minimum width is 891, so a client width of 800
                ' returns 891 while 1000 stays 1000.
                If lw < 594 * DPIUtil.GBL_DPIFactorX Then lw = 594 * DPIUtil.GBL_DPIFactorX
                If lh < 357 * DPIUtil.GBL_DPIFactorY Then lh = (357 * DPIUtil.GBL_DPIFactorY)

            Case 4 'SH
                ' Key value 4 uses a wider but shorter minimum of 603 by 300 before scaling.
                If lw < 603 * DPIUtil.GBL_DPIFactorX Then lw = 603 * DPIUtil.GBL_DPIFactorX
                If lh < 300 * DPIUtil.GBL_DPIFactorY Then lh = 300 * DPIUtil.GBL_DPIFactorY

        End Select
        plww = lw
        plhh = lh
        GBLDebugTrace.ZZExit("mGetFormMinSize")
    End Sub

    '''''
    '''''    ＰＧ名称　　　：mRestoreInputData
    '''''
    '''''    機能　　　　　：キャンセルした場合の入力値
    '''''
    '''''    機能説明　　　：キャンセルした場合の入力値
    '''''
    '''''    戻り値　　　　：入力値
    '''''
    '''''    作　成　　　　：1997/08/19
    '''''
    Private Sub mRestoreInputData()
        GBLDebugTrace.ZZEnt("mSaveInputData")
        With GBL_PageSet
            '''ヘッダ
            .HeadFlag = CShort(IIf(_chkHF_0.Checked = True, 1, 0))
            .HeadText = _txtHF_0.Text
            .HeadPos = CShort(IIf(_optPHAlign0_0.Checked = True, 0, IIf(_optPHAlign0_1.Checked = True, 1, IIf(_optPHAlign0_2.Checked = True, 2, 0))))
            .HeadMargin = _spnMargin_0.Value

            '''フッタ
            .FootFlag = CShort(IIf(_chkHF_1.Checked = True, 1, 0))
            .FootText = _txtHF_1.Text
            .FootPos = CShort(IIf(_optPHAlign1_0.Checked = True, 0, IIf(_optPHAlign1_1.Checked = True, 1, IIf(_optPHAlign1_2.Checked = True, 2, 0))))
            .FootMargin = _spnMargin_1.Value

            '' ページ番号
            .PageFlag = CShort(IIf(chkPrintPageNo.Checked = True, 1, 0))
            .PageStart = spnStartNo.Value
            .PagePitch = spnPitch.Value
            .PreText = _txtPrePost_0.Text
            .PostText = _txtPrePost_1.Text
        End With
        GBLDebugTrace.ZZExit("mSaveInputData")
    End Sub
    '
    '    ＰＧ名称　　　：mDispNoImage
    '
    '    機能　　　　　：ページ番号の表示イメージ表示
    '
    '    作　成　　　　：1997/08/20
    '
    Private Sub mDispNoImage()
        GBLDebugTrace.ZZEnt("mDispNoImage")

        ' Example: prefix "P-", start number 3 and suffix " page" give "P-3 page"; the pitch is
        ' not part of the sample.
        lblDispImage.Text = _txtPrePost_0.Text & spnStartNo.Value & _txtPrePost_1.Text

        GBLDebugTrace.ZZExit("mDispNoImage")
    End Sub

    Private Sub txtPrePost_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles _txtPrePost_0.KeyDown, _txtPrePost_1.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        Dim Index As Short = GetObjectIndex(eventSender.Name)

        On Error GoTo LocalError
        GBLDebugTrace.ZZStart("frmPrnSelect.txtPrePost_KeyDown")

        ' Key code 13 is Enter; pressing it applies the length limit to the current text.
        If KeyCode = 13 Then '''Enter（KEY UP)
            Call TextMaxLengthSub(eventSender)
        End If
        ' KeyDown fires before the key changes the text, so this refresh shows the previous text;
        ' TextChanged refreshes again once the text has changed.
        Call mDispNoImage()

        Exit Sub
LocalError:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub

    Private Sub txtPrePost_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles _txtPrePost_0.KeyPress, _txtPrePost_1.KeyPress

        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim Index As Short = GetObjectIndex(eventSender.Name)

        On Error GoTo LocalError
        GBLDebugTrace.ZZStart("frmPrnSelect.txtPrePost_KeyPress")

        ' MaxLengthCheck may change KeyAscii; when it comes back 0, the keystroke is marked
        ' handled so the character never reaches the box.
        Call MaxLengthCheck(eventSender, KeyAscii)
        eventArgs.KeyChar = Chr(KeyAscii)

        Call mDispNoImage()

        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If

        Exit Sub
LocalError:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub

    Private Sub txtPrePost_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _txtPrePost_0.Leave, _txtPrePost_1.Leave
        Dim Index As Short

        On Error GoTo LocalError

        GBLDebugTrace.ZZStart("frmPrnSelect.txtPrePost_Leave")

        Index = GetObjectIndex(eventSender.Name)
        ' Leaving the box applies the limit again and refreshes the sample.
        Call TextMaxLengthSub(eventSender)
        Call mDispNoImage()

        Exit Sub
LocalError:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub

    Private Sub txtPrePost_TextChanged(ByVal eventSender As System.Object, ByVal e As System.EventArgs) Handles _txtPrePost_0.TextChanged, _txtPrePost_1.TextChanged
        On Error GoTo LocalError

        GBLDebugTrace.ZZStart("frmPrnSelect.txtPrePost_TextChanged")

        ' Runs on every text change, including text set from code, so the box is cut to its limit
        ' before the sample is rebuilt.
        Call TextMaxLengthSub(eventSender)
        Call mDispNoImage()

        Exit Sub
LocalError:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub

    Private Sub spnStartNo_TextChanged(ByVal eventSender As Object, ByVal e As EventArgs)
        On Error GoTo LocalError
        GBLDebugTrace.ZZStart("frmPrnSelect.spnStartNo_TextChanged")

        ' A blank start-number box is refilled with the spinner's Value, so the sample never shows
        ' an empty number; the sample is refreshed either way.
        If Trim(eventSender.Text) = "" Then
            eventSender.Text = spnStartNo.Value
        End If

        Call mDispNoImage()
        Exit Sub
LocalError:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub


    ''
    '' 物件名の取得 2012/11/07
    ''
    '''''
    '''''    ＰＧ名称　　　：cmdBukkenName_Click
    '''''
    '''''    機能　　　　　：物件名ボタンのクリックイベント
    '''''
    '''''    機能説明　　　：(1)物件名をヘッダー/フッダーの入力テキストボックスに
    '''''                    設定する
    '''''
    '''''    戻り値　　　　：なし
    '''''
    '''''    作　成　　　　：2012/11/07
    '''''
    Private Sub cmdBukkenName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _cmdBukkenName_0.Click, _cmdBukkenName_1.Click
        Dim iIndex As Short
        Dim strBukken As String

        On Error GoTo LocalError
        GBLDebugTrace.ZZStart("frmPrnSelect.cmdBukkenName_Click")
        '物件名コマンドボタン　インデックス
        iIndex = GetObjectIndex(sender.Name)
        '物件名をテキストボックスにセットする。
        strBukken = RTrim(Gbl_SOLDEVO_Bukken.BLD)
        ' Setting the text raises txtHF_TextChanged, which cuts the name down to the box's length
        ' limit.
        Select Case iIndex
            Case 0
                _txtHF_0.Text = strBukken
            Case 1
                _txtHF_1.Text = strBukken
        End Select

        Exit Sub
LocalError:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub
    ''
    ''   テキストボックスKeyDown(物件入力)
    ''
    Private Sub txtHF_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles _txtHF_0.KeyDown, _txtHF_1.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        Dim Index As Short = GetObjectIndex(eventSender.Name)

        On Error GoTo LocalError
        GBLDebugTrace.ZZStart("frmPrnSelect.txtHF_KeyDown")

        ' Enter applies the length limit to the current text.
        If KeyCode = System.Windows.Forms.Keys.Enter Then '''Enter（KEY UP)
            Call TextMaxLengthSub(eventSender)
        End If


        Exit Sub
LocalError:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub

    ''
    ''   テキストボックスKeyPress(物件入力)
    ''
    Private Sub txtHF_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles _txtHF_0.KeyPress, _txtHF_1.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim Index As Short = GetObjectIndex(eventSender.Name)

        On Error GoTo LocalError
        GBLDebugTrace.ZZStart("frmPrnSelect.txtHF_KeyPress")

        Call MaxLengthCheck(eventSender, KeyAscii) 'レングスをみてキャラクタを入力処理へ渡す
        eventArgs.KeyChar = Chr(KeyAscii)

        ' A KeyAscii of 0 from MaxLengthCheck blocks the character.
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If

        Exit Sub
LocalError:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub

    Private Sub txtHF_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _txtHF_0.Leave, _txtHF_1.Leave
        Dim Index As Short

        On Error GoTo LocalError
        GBLDebugTrace.ZZStart("frmPrnSelect.txtHF_Leave")

        Index = GetObjectIndex(eventSender.Name)
        ' Applies the limit again on leaving, which also covers changes that did not go through
        ' KeyPress.
        Call TextMaxLengthSub(eventSender)

        Exit Sub
LocalError:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub

    Private Sub txtHF_TextChanged(ByVal eventSender As System.Object, ByVal e As System.EventArgs) Handles _txtHF_0.TextChanged, _txtHF_1.TextChanged
        Dim Index As Short

        On Error GoTo LocalError
        GBLDebugTrace.ZZStart("frmPrnSelect.txtHF_TextChanged")

        Index = GetObjectIndex(eventSender.Name)
        ' Covers pasted or code-set text, such as the name written by cmdBukkenName_Click.
        Call TextMaxLengthSub(eventSender)

        Exit Sub
LocalError:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub

    ''  Ｗ特注 2016/03/2５
    Public Sub gResetMargin()
        Dim IntPape_w As Short                                          '用紙サイズ
        Dim LeftMargin As Short
        Dim MaxMgH As Short                                             '上部印字マージン最大
        Dim MaxMgW As Short                                             '左部印字マージン最大
        Dim PageW As Short
        Dim PageH As Short

        GBLDebugTrace.ZZEnt("gResetMargin")
        ' The page size is fixed at 297 by 210 here, so only the paper value from GetPrintMargin
        ' changes the result.
        PageW = 297                                                     'A3横は299*420
        PageH = 210                                                     'A3横は299*420
        '用紙サイズ設定取得
        Call AppMain.GBL_Appli.GetPrintMargin(IntPape_w, LeftMargin)

        ' Example: IntPape_w 10 gives a header maximum of 6, LeftMargin 14 and a footer maximum of
        ' 297 - (14 + 276) = 7; IntPape_w 2 gives -2, clamped to 0, and a footer maximum of 15.
        ' The second value returned by GetPrintMargin is replaced before use.
        MaxMgH = IntPape_w - 4
        LeftMargin = 4 + IntPape_w
        MaxMgW = PageW - (LeftMargin + 276)
        ' Both limits are clamped, so neither spinner's Maximum is set below zero.
        If MaxMgH < 0 Then MaxMgH = 0
        If MaxMgW < 0 Then MaxMgW = 0
        Me._spnMargin_0.Maximum = MaxMgH
        Me._spnMargin_1.Maximum = MaxMgW

        GBLDebugTrace.ZZExit("gResetMargin")
    End Sub

    '''''
    '''''    ＰＧ名称　　　：TextMaxLengthSub
    '''''
    '''''    機能　　　　　：TextBoxに入力できる最大レングスをセットする
    '''''
    '''''    機能説明　　　：(1)後置文字使用可能キャラクタ数表示値 - 前置文字使用キャラクタ数
    '''''                      を　前置文字/後置文字入力限界値とする。
    '''''                    (2)限界値が入力文字列のレングスより小さい場合TextBoxに限界値の
    '''''                      文字数分TextBoxのTextプロパティーに設定する。
    '''''
    '''''    戻り値　　　　：なし
    '''''
    '''''    作　成　　　　：1997/08/19
    '''''
    Private Sub TextMaxLengthSub(ByRef eventSender As Object)

        GBLDebugTrace.ZZEnt("TextMaxLengthSub")

        ' TextMaxLength runs first, then the text is cut to the box's MaxLength with
        ' Strf_.KRightCut, so text that bypassed KeyPress is brought within the limit too.
        Call TextMaxLength(eventSender)
        eventSender.Text = Strf_.KRightCut(eventSender.Text, eventSender.MaxLength)

        GBLDebugTrace.ZZExit("TextMaxLengthSub")
    End Sub
End Class
