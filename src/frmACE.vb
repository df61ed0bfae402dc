' Main MDI form: it holds the File, Edit, Option and Help menus, the toolbar, the status bar and a
' centred main-menu panel, and it sends every command to the application object AppMain.GBL_Appli
' or to a child form. Commands follow one pattern. They set MDIEnabled False to show the wait
' cursor, hide the menu panel, and open a child form or call a document event. Afterwards they
' call one of the Enabled_ routines to set which menu items and toolbar buttons are available, and
' show or hide the panel again. Every Enabled_ routine and MainMenu_Show ends with EnabledProtect,
' so trial-mode restrictions override the state just set. The menu arrays stay Nothing until
' FormLoad has run mInitCtrlArray. The busy cursor and the File and Exit menu states also decide
' whether frmACE_FormClosing lets the window close.
Partial Friend Class frmACE
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Air-balance entries: index 0 runs GO_エアバランス and index 1 prints after Check_Key.
    ''' mInitCtrlArray fills the slots from the designer items, so they are Nothing before FormLoad.
    ''' </summary>
    Public mnuEditAB(1) As ToolStripMenuItem

    ''' <summary>
    ''' Index 0 runs GO_空調機器算定 and index 1 runs the matching print after Check_Key. Filled by
    ''' mInitCtrlArray.
    ''' </summary>
    Public mnuEditAC(1) As ToolStripMenuItem

    ''' <summary>
    ''' Index 0 runs GO_換気量計算 and index 1 runs its print after Check_Key. Filled by mInitCtrlArray.
    ''' </summary>
    Public mnuEditEX(1) As ToolStripMenuItem

    ''' <summary>
    ''' Four recent-file entries whose index goes straight to FileOldOpen. Enabled_NO_EDIT turns off
    ''' any entry whose text is blank after its first two characters.
    ''' </summary>
    Public mnuFileOld(3) As ToolStripMenuItem

    ''' <summary>
    ''' Index 0 opens frmPlace, 1 runs GO_燃焼器具登録 and 2 opens frmCalcSenzu, dispatched in
    ''' mnuOption1_Click.
    ''' </summary>
    Public mnuOption1(2) As ToolStripMenuItem

    ''' <summary>
    ''' Six panels inside the main menu. MainMenu_Show sets only slots 0 and 2 visible and leaves
    ''' the rest as they are.
    ''' </summary>
    Public pnlMenu(5) As Panel

    ''' <summary>
    ''' Set to 0 by FormLoad and to 1 by Load_Initialize. While it is 1, every resize saves the main
    ''' form state through regist_MainFormState and SaveThis, so sizing during startup is not
    ''' recorded.
    ''' </summary>
    Private FrmActivateFlag As Short
    Private PVT_Icon As Integer
    ''' <summary>
    ''' When True, frmACE_Resize returns at once, before any minimum-size, layout or state-saving
    ''' work.
    ''' </summary>
    Private IsInitializing As Boolean
    ''' <summary>
    ''' Set after the first DPI scaling pass so that frmACE_Load applies AllResizeByDPI only once to
    ''' this form.
    ''' </summary>
    Private PVTDPIResize As Boolean = False

    '================ 処理内容 ====================
    'NEW情報を編集し、トランザクションを新規作成する。
    '　ドキュメント クラスの NEWイベントを起動する
    '==============================================
    Private Sub FileNew()
        ' Any failure jumps to L0, which reports the error description and its number in a
        ' critical message box.
        On Error GoTo L0
        AppMain.GBLDebugTrace.ZZEnt("FileNew")
        ' Wait cursor for the length of the new-document event.
        MDIEnabled = False
        ' Only a zero result goes on to unlock the menus and open the general-data dialog. Any
        ' other value leaves the menus as they were, and the cursor is restored at the end.
        Dim iRet As Short = AppMain.GBL_Appli.NewDocEvent()
        If iRet = 0 Then
            ' Enabled_OPEN runs before MainMenu_Show so the panel appears with the save and edit
            ' items already enabled. GO_一般 then opens the general data dialog modally on top of
            ' it.
            Enabled_OPEN()
            MainMenu_Show()
            GO_一般()
        End If
        MDIEnabled = True
        AppMain.GBLDebugTrace.ZZExit("FileNew")
        Exit Sub
L0:
        Dim errstr As String
        ' Math.Abs prints the error number without its sign, so an Err.Number of -5 appears as
        ' (5).
        errstr = "物件データの新規作成のため、作業領域を初期化中にエラーが発生しました。" & vbCr & Err.Description & "（" & System.Math.Abs(Err.Number) & "）"
        MsgBox(errstr, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, My.Application.Info.ProductName & " 物件データ新規作成")
    End Sub

    '================ 処理内容 ====================
    'メニュー選択時のメニュー処理
    '==============================================
    Private Sub GO_一般()
        On Error GoTo L0
        AppMain.GBLDebugTrace.ZZStart("GO_一般")

        'frmIppan のロード
        frmIppan.FormLoad()
        ' ShowDialog blocks until frmIppan closes, so in FileOpen the MainMenu_Show that follows
        ' GO_一般 runs only after the dialog is dismissed.
        frmIppan.ShowDialog()
        Exit Sub
L0:
        ' Error path: logs the call stack and takes the wait cursor down so the form does not stay
        ' in its busy state.
        AppMain.GBLDebugTrace.TraceBack()
        MDIEnabled = True
    End Sub

    Public Sub MainMenu_Slide()
        ' And evaluates both tests, so the panel is re-docked to the left only when the form is
        ' not minimized and the panel is showing.
        If WindowState <> System.Windows.Forms.FormWindowState.Minimized And pnlMainMenu.Visible Then
            If pnlMainMenu.Visible Then
                pnlMainMenu.Dock = System.Windows.Forms.DockStyle.Left
            End If
        End If
    End Sub

    '================ 処理内容 ====================
    'メニュー選択時のメニュー処理
    '==============================================
    Private Sub MainMenu_Show()
        ' Sizes the menu panel to the whole client area and centres picMenuBase in it, then
        ' enables the items that need loaded data. Callers run it after a document is open or a
        ' child form has closed.
        Dim i As Integer
        Dim j As Integer
        Dim cx As Integer
        Dim cy As Integer

        ' While minimized the client area gives no usable size, so layout is skipped.
        ' frmACE_Resize calls this again after a restore if the panel is still visible.
        If WindowState = System.Windows.Forms.FormWindowState.Minimized Then
            Exit Sub
        End If

        pnlMainMenu.Visible = True
        pnlMainMenu.Dock = System.Windows.Forms.DockStyle.Right
        ' Docking Right stretches the panel to the full client height and docking Top stretches it
        ' to the full width. Reading Height after the first and Width after the second gives both
        ' client dimensions, and SetBounds then fixes the panel to them.
        cy = pnlMainMenu.Height
        pnlMainMenu.Dock = System.Windows.Forms.DockStyle.Top
        cx = pnlMainMenu.Width
        pnlMainMenu.SetBounds(0, 0, cx, cy)
        ' Centring offsets: with cx = 1000 and a picMenuBase width of 600, i = 200. CInt rounds
        ' halves to even, so a gap of 201 gives 100.5 and then 100.
        i = CInt((cx - picMenuBase.Width) / 2)
        j = CInt((cy - picMenuBase.Height) / 2)
        ' BoundsSpecified.Location applies only the x and y, so the zero width and height passed
        ' here are ignored.
        picMenuBase.SetBounds(i, j, 0, 0 _
                    , System.Windows.Forms.BoundsSpecified.Location)
        pnlMenu(0).Visible = True
        pnlMenu(2).Visible = True
        ' These items are re-enabled on every show. The EnabledProtect call just below can switch
        ' the _MECH button and mnuFileFromMech off again in trial mode.
        Toolbar1.Items("_MECH").Enabled = True
        mnuFileFromMech.Enabled = True
        mnuEditAC(0).Enabled = True
        mnuEditAC(1).Enabled = True
        mnuEditAB(0).Enabled = True
        mnuEditAB(1).Enabled = True
        EnabledProtect()
        ' The centred menu is made visible only after it has been moved to its new position.
        picMenuBase.Visible = True
    End Sub

    '================ 処理内容 ====================
    'メニュー項目・ツールバー選択時の処理
    '　メインメニューを隠す
    '==============================================
    Private Sub MainMenu_Hide()
        ' Hides both the panel and its centred content. Every GO_ routine and file routine calls
        ' this before its form or dialog takes over, and MainMenu_Show brings both back.
        pnlMainMenu.Visible = False
        picMenuBase.Visible = False
    End Sub

    '================ 処理内容 ====================
    'メニュー項目選択時の処理
    '　MDIChildフォーム をアンロードする。
    '==============================================
    Private Sub ChildFormAllUnload()
        ' Closes open forms until two remain in Application.OpenForms. Each pass targets the last
        ' form in the collection, and a closed form leaves the collection, which makes the count
        ' fall.
        Do While (System.Windows.Forms.Application.OpenForms.Count > 2)
            If System.Windows.Forms.Application.OpenForms.Item(System.Windows.Forms.Application.OpenForms.Count - 1).Equals(Me) = False Then
                System.Windows.Forms.Application.OpenForms.Item(System.Windows.Forms.Application.OpenForms.Count - 1).Close()
            End If
        Loop
    End Sub

    '================ 処理内容 ====================
    'メニュー項目選択時の処理
    'すべてのMDIChildフォーム・リサイズ
    '==============================================
    Private Sub ChildFormAllResize()
        Dim frm As System.Windows.Forms.Form
        ' Each MDI child is matched against the My.Forms backing field (m_…) rather than the
        ' default-instance property, so the test never creates a form. After a match the default
        ' instance exists, and its own resize routine is called. Children not listed are left at
        ' their current layout.
        For Each frm In MdiChildren
            If frm Is My.Forms.m_frmASelRoom Then
                frmASelRoom.Resize_Renamed()
            ElseIf frm Is My.Forms.m_frmEditRoom Then
                frmEditRoom.Resize_Renamed()
            ElseIf frm Is My.Forms.m_frmInpRoom Then
                frmInpRoom.Resize_Renamed()
            ElseIf frm Is My.Forms.m_frmKankiNo1 Then
                frmKankiNo1.Resize_Renamed()
            ElseIf frm Is My.Forms.m_frmKankiNo10 Then
                frmKankiNo10.Resize_Renamed()
            ElseIf frm Is My.Forms.m_frmKankiNo11 Then
                frmKankiNo11.Resize_Renamed()
            ElseIf frm Is My.Forms.m_frmKankiNo12 Then
                frmKankiNo12.Resize_Renamed()
            ElseIf frm Is My.Forms.m_frmKankiNo13 Then
                frmKankiNo13.Resize_Renamed()
            ElseIf frm Is My.Forms.m_frmKankiNo14 Then
                frmKankiNo14.Resize_Renamed()
            ElseIf frm Is My.Forms.m_frmKankiNo15 Then
                frmKankiNo15.Resize_Renamed()
            ElseIf frm Is My.Forms.m_frmKankiNo16 Then
                frmKankiNo16.Resize_Renamed()
            ElseIf frm Is My.Forms.m_frmKankiNo17 Then
                frmKankiNo17.Resize_Renamed()
            ElseIf frm Is My.Forms.m_frmKankiNo18 Then
                frmKankiNo18.Resize_Renamed()
            ElseIf frm Is My.Forms.m_frmKankiNo2 Then
                frmKankiNo2.Resize_Renamed()
            ElseIf frm Is My.Forms.m_frmKankiNo3 Then
                frmKankiNo3.Resize_Renamed()
            ElseIf frm Is My.Forms.m_frmKankiNo4 Then
                frmKankiNo4.Resize_Renamed()
            ElseIf frm Is My.Forms.m_frmKankiNo5 Then
                frmKankiNo5.Resize_Renamed()
            ElseIf frm Is My.Forms.m_frmKankiNo6 Then
                frmKankiNo6.Resize_Renamed()
            ElseIf frm Is My.Forms.m_frmKankiNo7 Then
                frmKankiNo7.Resize_Renamed()
            ElseIf frm Is My.Forms.m_frmKankiNo8 Then
                frmKankiNo8.Resize_Renamed()
            ElseIf frm Is My.Forms.m_frmKankiNo9 Then
                frmKankiNo9.Resize_Renamed()
            ElseIf frm Is My.Forms.m_frmKInpRoom Then
                frmKInpRoom.Resize_Renamed()
            ElseIf frm Is My.Forms.m_frmKSelPrint Then
                frmKSelPrint.Resize_Renamed()
            ElseIf frm Is My.Forms.m_frmKSelPrnKeitou Then
                frmKSelPrnKeitou.Resize_Renamed()
            ElseIf frm Is My.Forms.m_frmKSelPrnRoom Then
                frmKSelPrnRoom.Resize_Renamed()
            ElseIf frm Is My.Forms.m_frmKSelRoom Then
                frmKSelRoom.Resize_Renamed()
            ElseIf frm Is My.Forms.m_frmMACPHp Then
                frmMACPHp.Resize_Renamed()
            ElseIf frm Is My.Forms.m_frmMACPMIn Then
                frmMACPMIn.Resize_Renamed()
            ElseIf frm Is My.Forms.m_frmMACPMOut Then
                frmMACPMOut.Resize_Renamed()
            ElseIf frm Is My.Forms.m_frmMACPSui Then
                frmMACPSui.Resize_Renamed()
            ElseIf frm Is My.Forms.m_frmMACU Then
                frmMACU.Resize_Renamed()
            ElseIf frm Is My.Forms.m_frmMInpKeito Then
                frmMInpKeito.Resize_Renamed()
            ElseIf frm Is My.Forms.m_frmMInpRoom Then
                frmMInpRoom.Resize_Renamed()
            ElseIf frm Is My.Forms.m_frmMIppan Then
                frmMIppan.Resize_Renamed()
            ElseIf frm Is My.Forms.m_frmMSelKeito Then
                frmMSelKeito.Resize_Renamed()
            ElseIf frm Is My.Forms.m_frmMSelPrint Then
                frmMSelPrint.Resize_Renamed()
            ElseIf frm Is My.Forms.m_frmMSelPrnRoom Then
                frmMSelPrnRoom.Resize_Renamed()
            ElseIf frm Is My.Forms.m_frmMSelRoom Then
                frmMSelRoom.Resize_Renamed()
            ElseIf frm Is My.Forms.m_frmPrnSelect Then
                ' frmPrnSelect is the one child whose layout routine is ResizeControl rather than
                ' Resize_Renamed.
                frmPrnSelect.ResizeControl()
            ElseIf frm Is My.Forms.m_frmMSelPrnRoomMKInfo Then
                frmMSelPrnRoomMKInfo.Resize_Renamed()
            ElseIf frm Is My.Forms.m_frmMSelPrnACPMKigou Then
                frmMSelPrnACPMKigou.Resize_Renamed()
            ElseIf frm Is My.Forms.m_frmMDCU Then
                frmMDCU.Resize_Renamed()
            ElseIf frm Is My.Forms.m_frmMInpKeitoSDUChild Then         '2011/08/19 空調設計風量SDU入力子画面
                frmMInpKeitoSDUChild.Resize_Renamed()
            ElseIf frm Is My.Forms.m_frmMSelKeitoSDU Then       '2011/08/19 エアバランス計算SDU系統選択
                frmMSelKeitoSDU.Resize_Renamed()
            ElseIf frm Is My.Forms.m_frmMSDU Then        '2011/08/19 制気口形式SDU
                frmMSDU.Resize_Renamed()
            ElseIf frm Is My.Forms.m_frmMACPMGU Then     '2013/12/26
                frmMACPMGU.Resize_Renamed()
            End If
        Next frm
    End Sub

    '================ 処理内容 ====================
    'メニュー・ツールバー選択出力の編集モードにする
    '    メニュー項目の使用を禁止する
    '==============================================
    Private Sub Enabled_EDIT()
        ' Edit mode: the document's EditingMode becomes 1, and New, Open, Copy, the recent files,
        ' the Edit menu and the Mech import are locked while a child editing form is open.
        ' Enabled_NO_EDIT sets EditingMode back to 0 and unlocks them. The save items are not
        ' touched here.
        AppMain.GBL_Appli.GetActiveDocument().EditingMode = 1
        mnuFileNew.Enabled = False
        mnuFileOpen.Enabled = False
        mnuFileCopy.Enabled = False
        ' All four history entries are locked whatever their text is, unlike Enabled_NO_EDIT,
        ' which checks each one.
        mnuFileOld(0).Enabled = False
        mnuFileOld(1).Enabled = False
        mnuFileOld(2).Enabled = False
        mnuFileOld(3).Enabled = False
        mnuEdit.Enabled = False
        mnuFileFromMech.Enabled = False
        Toolbar1.Items("_NEW").Enabled = False
        Toolbar1.Items("_OPEN").Enabled = False
        Toolbar1.Items("_MECH").Enabled = False
        EnabledProtect()
    End Sub

    '================ 処理内容 ====================
    'メニュー選択時の禁止処理
    '==============================================
    Private Sub Enabled_STOP()
        ' Stronger lock than Enabled_EDIT: the whole File menu is disabled. A disabled File menu
        ' also makes frmACE_FormClosing refuse to close the window. EditingMode is not changed.
        mnuFile.Enabled = False
        mnuEdit.Enabled = False
        mnuFileFromMech.Enabled = False '  2007/11/15 フリーズ対策
        Toolbar1.Items("_NEW").Enabled = False
        Toolbar1.Items("_OPEN").Enabled = False
        Toolbar1.Items("_MECH").Enabled = False
        EnabledProtect()
    End Sub

    '================ 処理内容 ====================
    '    物件データが読み込まれている状態にする
    '    メニュー項目を使用可にする
    '==============================================
    Public Sub Enabled_NO_EDIT()
        Dim i As Short
        ' Resets the document to non-editing mode and unlocks File, Edit and the New, Open and
        ' Mech toolbar buttons. The save items are left as they are.
        AppMain.GBL_Appli.GetActiveDocument().EditingMode = 0
        mnuFile.Enabled = True
        mnuFileNew.Enabled = True
        mnuFileOpen.Enabled = True
        mnuFileCopy.Enabled = True
        ' Text from the third character on is trimmed. An entry whose text is "2 " has nothing
        ' left and is disabled, while "2 abc" keeps "abc" and stays enabled. A text shorter than
        ' three characters also gives an empty result.
        For i = 0 To UBound(mnuFileOld)
            If Trim(Mid(mnuFileOld(i).Text, 3)) = Nothing Then
                mnuFileOld(i).Enabled = False
            Else
                mnuFileOld(i).Enabled = True
            End If
        Next i
        mnuEdit.Enabled = True
        mnuEdit1.Enabled = True
        mnuEditAC(0).Enabled = True
        mnuEditAC(1).Enabled = True
        mnuEditEX(0).Enabled = True
        mnuEditEX(1).Enabled = True
        mnuEditAB(0).Enabled = True
        mnuEditAB(1).Enabled = True
        mnuFileFromMech.Enabled = True
        Toolbar1.Items("_NEW").Enabled = True
        Toolbar1.Items("_OPEN").Enabled = True
        Toolbar1.Items("_MECH").Enabled = True
        EnabledProtect()
    End Sub

    '================ 処理内容 ====================
    '物件データを使用しない状態にする
    '　メニュー項目を使用不可にする
    '　（アクティブ出力ドキュメント）
    '==============================================
    Public Sub Enabled_INIT()
        ' No-data state: status panel 1 shows the active document's primary name and panel 3 is
        ' cleared.
        stbHeading.Items(1).Text = AppMain.GBL_Appli.GetActiveDocument.GetPrimName()
        stbHeading.Items(3).Text = ""
        ' Enabled_NO_EDIT runs first for its File and toolbar settings. The lines after it then
        ' switch off again the save and Edit items it has just enabled, so the two steps must stay
        ' in this order.
        Enabled_NO_EDIT()
        mnuFileOverWrite.Enabled = False
        mnuFileChangeSave.Enabled = False
        mnuEdit.Enabled = False
        mnuEdit1.Enabled = False
        mnuEditAC(0).Enabled = False
        mnuEditAC(1).Enabled = False
        mnuEditEX(0).Enabled = False
        mnuEditEX(1).Enabled = False
        mnuEditAB(0).Enabled = False
        mnuEditAB(1).Enabled = False
        Toolbar1.Items("_SAVE").Enabled = False
        EnabledProtect()
    End Sub

    Private Sub EnabledProtect()
        ' In trial mode, saving, the Mech import, the Mech toolbar button and printer setup are
        ' forced off. Every Enabled_ routine, MainMenu_Show and frmACE_Shown call this last, so
        ' this restriction wins over whatever they enabled.
        If AppMain.GBLProtectWrapper.trial = True Then
            mnuFileOverWrite.Enabled = False
            mnuFileChangeSave.Enabled = False
            Toolbar1.Items("_SAVE").Enabled = False
            mnuFileFromMech.Enabled = False '  2007/11/15 フリーズ対策
            Toolbar1.Items("_MECH").Enabled = False
            mnuFilePrinter.Enabled = False
        End If
    End Sub

    Private Sub Enabled_OPEN()
        ' Loaded-data state: panel 3 shows the BLD field of Gbl_SOLDEVO_Bukken, panel 1 the
        ' primary name, and lblFullPath the document's data path. The same three values are
        ' written by SetStatusBar.
        stbHeading.Items(3).Text = gbl_DRATELIN.Gbl_SOLDEVO_Bukken.BLD
        stbHeading.Items(1).Text = AppMain.GBL_Appli.GetActiveDocument().GetPrimName()
        lblFullPath.Text = AppMain.GBL_Appli.GetActiveDocument().GetDataPath()
        mnuEditAC(0).Enabled = True
        mnuEditAC(1).Enabled = True
        mnuEditAB(0).Enabled = True
        mnuEditAB(1).Enabled = True
        ' The Edit menu follows the document's mode: it stays disabled while EditingMode is not 0,
        ' so calling this during editing does not reopen it. The remaining Edit and save items are
        ' enabled unconditionally.
        If AppMain.GBL_Appli.GetActiveDocument.EditingMode = 0 Then
            mnuEdit.Enabled = True
        Else
            mnuEdit.Enabled = False
        End If
        mnuEdit1.Enabled = True
        mnuEditEX(0).Enabled = True
        mnuEditEX(1).Enabled = True
        mnuFileOverWrite.Enabled = True
        mnuFileChangeSave.Enabled = True
        Toolbar1.Items("_SAVE").Enabled = True
        EnabledProtect()
    End Sub

    '================ 処理内容 ====================
    'ドキュメント クラスのデータが有ればメインメニューを表示する
    'ドキュメント クラスのデータが無ければメニュー項目を使用不可にする
    '==============================================
    Public Sub EndChildForm()

        Dim aDoc As Document

        ' Chooses between the loaded-data and no-data menu states from the active document, as the
        ' state to return to after a child form ends.
        aDoc = AppMain.GBL_Appli.GetActiveDocument()

        ' Enabled_OPEN runs before Enabled_NO_EDIT. Enabled_NO_EDIT then resets EditingMode to 0
        ' and sets mnuEdit True itself, so the Edit menu ends enabled whatever mode Enabled_OPEN
        ' found.
        If aDoc.HaveAData() = True Then '物件データ有り
            Enabled_OPEN()
            Enabled_NO_EDIT()
            MainMenu_Show()
        Else
            ' Without data, only the no-data menu state is applied, and the main menu panel is not
            ' shown again.
            Enabled_INIT()
        End If

    End Sub

    '================ 処理内容 ====================
    '選択項目処理内容
    '　換気量計算の印刷
    '==============================================
    Private Sub GO_換気量計算印刷()
        AppMain.GBLDebugTrace.ZZStart("GO_換気量計算印刷")
        ' The menus are locked before the print selection form opens modeless. This routine has no
        ' On Error, so a failure goes back to the click handler that called it.
        Enabled_EDIT()
        MainMenu_Hide()
        frmKSelPrint.FormLoad()
        frmKSelPrint.Show()
        frmKSelPrint.Activate_Renamed()
    End Sub

    '================ 処理内容 ====================
    '選択項目処理内容
    '　印刷用紙の余白を設定します。
    '==============================================
    Private Sub MarginSet()
        Dim Right As Short
        Dim Bottom As Short
        ' The current right and bottom margins are read into the two locals by reference, and the
        ' dialog starts from these values.
        AppMain.GBL_Appli.GetPrintMargin(Right, Bottom)

        frmPrnYohaku.SetParentForm(Me)
        frmPrnYohaku.FormLoad()
        frmPrnYohaku.SetMarginValue(Right, Bottom)

        frmPrnYohaku.ShowDialog()

        ' Only an end status of 1 writes the edited margins back, saves the application settings,
        ' and rebuilds the frmPrnSelect margin object. Any other status discards the edits.
        If frmPrnYohaku.GetEndStatus = 1 Then
            frmPrnYohaku.GetMarginValue(Right, Bottom)
            AppMain.GBL_Appli.SetPrintMargin(Right, Bottom)
            AppMain.GBL_Appli.SaveThis()
            '印刷用紙の余白設定時にオブジェクトを再生成する
            PrintSub.gResetFrmPrnSelectMargin()
        End If
        ' Assigning Nothing to a My.Forms default instance disposes it, so the next use of
        ' frmPrnYohaku builds a new form.
        frmPrnYohaku = Nothing
    End Sub

    '================ 処理内容 ====================
    '選択項目処理内容
    '　換気量計算
    '==============================================
    Private Sub GO_換気量計算()
        ' Errors are logged and the cursor restored. The menus stay in the state Enabled_EDIT left
        ' them.
        On Error GoTo L0
        AppMain.GBLDebugTrace.ZZStart("GO_換気量計算")
        Enabled_EDIT()
        frmKSelRoom.FormLoad()
        ' The loaded form is hidden until the main menu panel has been removed, then shown and
        ' activated on its own.
        frmKSelRoom.Hide()
        '　エア・バランスの画面レイアウトが固まる前の応急処置
        MainMenu_Hide()
        frmKSelRoom.Show()
        frmKSelRoom.Activate_Renamed()
        Exit Sub
L0:
        AppMain.GBLDebugTrace.TraceBack()
        MDIEnabled = True
    End Sub

    '================ 処理内容 ====================
    '選択項目処理内容
    '　エア・バランスの印刷
    '==============================================
    Private Sub GO_エアバランス印刷()
        On Error GoTo L0
        AppMain.GBLDebugTrace.ZZStart("GO_エアバランス印刷")
        Enabled_EDIT()
        ' The same frmMSelKeito serves GO_エアバランス (300), this print entry (350) and GO_空調機器算定
        ' (100). They differ only in the shared GBL_CHAINFLAG value, which is set before the form
        ' is loaded and activated.
        gblAce.GBL_CHAINFLAG = 350
        frmMSelKeito.FormLoad()
        frmMSelKeito.Show()
        MainMenu_Hide()
        ' Activate_Renamed returns False when the form cannot go on, and the form is then closed
        ' straight away.
        If frmMSelKeito.Activate_Renamed = False Then
            frmMSelKeito.Close()
        End If
        Exit Sub
L0:
        AppMain.GBLDebugTrace.TraceBack()
        MDIEnabled = True
    End Sub

    '================ 処理内容 ====================
    '選択項目処理内容
    '　エア・バランス
    '==============================================
    Private Sub GO_エアバランス()
        On Error GoTo L0
        AppMain.GBLDebugTrace.ZZStart("frmACE:GO_エアバランス")
        Enabled_EDIT()
        ' Flag 300 selects this entry's use of frmMSelKeito. See the print variant above for the
        ' shared form.
        gblAce.GBL_CHAINFLAG = 300
        frmMSelKeito.FormLoad()
        frmMSelKeito.Show()
        MainMenu_Hide()
        If frmMSelKeito.Activate_Renamed = False Then
            frmMSelKeito.Close()
        End If
        Exit Sub
L0:
        AppMain.GBLDebugTrace.TraceBack()
        MDIEnabled = True
    End Sub

    '================ 処理内容 ====================
    '選択項目処理内容
    '　空調機器算定の印刷
    '==============================================
    Private Sub GO_空調機器算定印刷()
        On Error GoTo L0
        AppMain.GBLDebugTrace.ZZStart("GO_空調機器算定印刷")
        Enabled_EDIT()
        ' This print entry uses frmMSelPrint rather than frmMSelKeito, with flag 150.
        gblAce.GBL_CHAINFLAG = 150
        frmMSelPrint.FormLoad()
        frmMSelPrint.Show()
        MainMenu_Hide()
        frmMSelPrint.Activate_Renamed()
        Exit Sub
L0:
        AppMain.GBLDebugTrace.TraceBack()
        MDIEnabled = True
    End Sub

    '================ 処理内容 ====================
    '選択項目処理内容
    '　空調機器算定
    '==============================================
    Private Sub GO_空調機器算定()
        On Error GoTo L0
        AppMain.GBLDebugTrace.ZZStart("GO_空調機器算定")
        Enabled_EDIT()
        ' Flag 100 for frmMSelKeito. Unlike the two air-balance entries, the result of
        ' Activate_Renamed is not checked here.
        gblAce.GBL_CHAINFLAG = 100
        frmMSelKeito.FormLoad()
        frmMSelKeito.Show()
        MainMenu_Hide()
        frmMSelKeito.Activate_Renamed()
        Exit Sub
L0:
        AppMain.GBLDebugTrace.TraceBack()
        MDIEnabled = True
    End Sub

    '================ 処理内容 ====================
    'IPACファイルの読み込み
    '------------------------------------------------------------
    '返り値： 　なし
    '引き数：   【入力】 soldevo
    '　　　　　【出力】 なし
    '　　　　　【入出力】 なし
    '------------------------------------------------------------
    '変更履歴：
    ' 2008/09/10   SETsw
    ' ＩＤＦ＿ファイル名の自動検索に伴う削除  2009/02/27
    '==============================================
    Private Sub FileOpen(ByRef soldevo As Short)

        ' Opens an existing document through OpenExistDocEvent and sets menus and panel from its
        ' result. soldevo is passed through unchanged: Open and the toolbar pass 6, and
        ' FileOpenMech passes 2 when no document is loaded.
        On Error GoTo L0
        AppMain.GBLDebugTrace.ZZEnt("FileOpen")
        MDIEnabled = False
        MainMenu_Hide()

        Dim aDoc As Document = AppMain.GBL_Appli.GetActiveDocument()

        ' -1 is the index argument. FileOldOpen passes a history index in the same position.
        Dim iRet As Short = AppMain.GBL_Appli.OpenExistDocEvent(-1, soldevo)
        ' Results above 1 change the menus only when the document holds data, and a new (unsaved)
        ' document skips Enabled_OPEN. For example, a result of 5 with no data leaves the menus
        ' alone and the panel hidden.
        If iRet > 1 Then
            If aDoc.HaveAData = True Then
                If aDoc.IsNewData = True Then
                Else
                    Enabled_OPEN()
                End If
                MainMenu_Show()
            End If
        Else
            ' Results of 1 or below unlock the menus. A result of exactly 1 also opens the general
            ' data dialog before the panel returns, because GO_一般 is modal.
            Enabled_OPEN()
            If iRet = 1 Then
                GO_一般()
            End If
            MainMenu_Show()
        End If

        aDoc = Nothing
        MDIEnabled = True
        AppMain.GBLDebugTrace.ZZExit("FileOpen")
        Exit Sub

L0:
        Dim errstr As String
        ' aDoc was fetched before the open event, so the path in the message is the one the active
        ' document reports when the error is handled.
        errstr = "物件データの読み込み中にエラーが発生しました。" & vbCr & Err.Description & "（" & System.Math.Abs(Err.Number) & "）" & vbCr & aDoc.GetDataPath()

        MsgBox(errstr, MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, My.Application.Info.ProductName & " 物件データ読み込み")
        MDIEnabled = True
    End Sub

    '================ 処理内容 ====================
    'MECH管理データIPACファイルの読み込み
    '==============================================
    Private Sub FileOpenMech()
        On Error GoTo L0
        AppMain.GBLDebugTrace.ZZEnt("FileOpenMech")
        MDIEnabled = False

        Dim aDoc As Document = AppMain.GBL_Appli.GetActiveDocument()

        ' And evaluates both sides. A loaded document whose Gbl_SOLDEVO_Bukken.flag is 0 is
        ' refused with a message, and nothing is read.
        If aDoc.HaveAData = True And gbl_DRATELIN.Gbl_SOLDEVO_Bukken.flag = 0 Then
            'ACEで新規作成したデータをＭＥＣＨデータに変換した場合
            MsgBox(My.Application.Info.ProductName & "で新規作成したデータには、MECHの室データは読み込めません。", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, My.Application.Info.ProductName)
        Else
            ' With data already loaded, the Mech document is read into it. With no data,
            ' FileOpen(2) opens a document first, with its own menu handling.
            If aDoc.HaveAData = True Then
                Cursor = System.Windows.Forms.Cursors.WaitCursor
                MainMenu_Hide()

                ' A zero result unlocks the menus and shows the panel. A nonzero result only
                ' re-shows the panel, and only if the document still has data.
                Dim iRet As Short = AppMain.GBL_Appli.OpenMechDocEvent
                If iRet <> 0 Then
                    If aDoc.HaveAData = True Then
                        MainMenu_Show()
                    End If
                Else
                    Enabled_OPEN()
                    MainMenu_Show()
                End If
                ' The cursor is set back here as well as through MDIEnabled below, because both
                ' paths of this branch changed it directly.
                Cursor = System.Windows.Forms.Cursors.Default
            Else
                FileOpen(2)
            End If
        End If

        aDoc = Nothing
        MDIEnabled = True
        AppMain.GBLDebugTrace.ZZExit("FileOpenMech")
        Exit Sub

L0:
        Dim errstr As String
        errstr = "MECH物件データの読み込み中にエラーが発生しました。" & vbCr & Err.Description & "（" & System.Math.Abs(Err.Number) & "）" & vbCr & aDoc.GetDataPath
        MsgBox(errstr, MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, My.Application.Info.ProductName & " MECH物件データの読み込み")
        MDIEnabled = True
    End Sub

    '================ 処理内容 ====================
    'ファイル履歴からのIPACファイルの読み込み
    '------------------------------------------------------------
    '返り値： 　なし
    '引き数：   【入力】 index
    '　　　　　【出力】 なし
    '　　　　　【入出力】 なし
    '------------------------------------------------------------
    '変更履歴：
    '2013/05/29  ファイル履歴 フリーズ
    '2013/06/25  ファイル履歴 ファイルオープン履歴を残す
    '2013/06/28  ファイル履歴 index機能追加
    '2013/08/08　MDIEnabledを先に True　する
    '==============================================
    Private Sub FileOldOpen(ByRef Index As Short)
        On Error GoTo L1
        AppMain.GBLDebugTrace.ZZEnt("FileOldOpen")
        MDIEnabled = False

        Dim aDoc As Document = AppMain.GBL_Appli.GetActiveDocument()
        ' The history entry for Index is read through GBL_Appli's default indexer. An empty entry
        ' skips the open, but the panel is still set from the current data below.
        If AppMain.GBL_Appli(Index) <> "" Then

            Cursor = System.Windows.Forms.Cursors.WaitCursor
            If aDoc.HaveAData = True Then
                MainMenu_Hide()
            End If
            ' Results above 0 leave the menus as they are. A result of 0 or below gives the
            ' no-data state when the document is empty and the loaded state otherwise.
            Dim iRet As Short = AppMain.GBL_Appli.OpenExistDocEvent(Index, 6)

            If iRet > 0 Then
            Else
                If aDoc.HaveAData = False Then
                    Enabled_INIT() 'データなし
                    MainMenu_Hide()
                Else
                    Enabled_OPEN()
                End If
            End If
        End If

        ' The panel is finally decided by whether the document holds data, whichever way the open
        ' went.
        If aDoc.HaveAData = True Then
            MainMenu_Show()
        Else
            MainMenu_Hide()
        End If
        aDoc = Nothing
        MDIEnabled = True
        AppMain.GBLDebugTrace.ZZExit("FileOldOpen")
        Exit Sub
L1:
        Dim errstr As String
        errstr = "物件データの読み込み中にエラーが発生しました。" & vbCr & Err.Description & "（" & System.Math.Abs(Err.Number) & "）" & vbCr & aDoc.GetDataPath()
        MsgBox(errstr, MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, My.Application.Info.ProductName & " 物件データの読み込み")
        ' After a failed history open the message names the data path and FileClose is called
        ' before the cursor is restored.
        FileClose()
        MDIEnabled = True
    End Sub

    '================ 処理内容 ====================
    '上書きなし状態にする
    '　メニュー項目を使用不可にする
    '　（アクティブ出力ドキュメント）
    '==============================================
    Public Sub Enabled_NO_OVERWRITE()
        ' Disabling Exit as well as the save items also blocks closing the main window, because
        ' frmACE_FormClosing refuses while mnuFileExit is disabled and the cursor is not busy.
        mnuFileExit.Enabled = False
        mnuFileOverWrite.Enabled = False
        mnuFileChangeSave.Enabled = False
        Toolbar1.Items("_SAVE").Enabled = False
        EnabledProtect()
    End Sub

    '================ 処理内容 ====================
    '上書き出力状態にする
    '　メニュー項目を使用可にする
    '　（アクティブ出力ドキュメント）
    '==============================================
    Public Sub Enabled_OK_OVERWRITE()
        ' Reverses Enabled_NO_OVERWRITE, which also makes the window closable again. Trial mode
        ' still removes the save items through EnabledProtect.
        mnuFileExit.Enabled = True
        '2013/11/08 ファイル履歴で印刷ができない
        mnuFileOverWrite.Enabled = True
        mnuFileChangeSave.Enabled = True
        Toolbar1.Items("_SAVE").Enabled = True
        EnabledProtect()
    End Sub

    Private Sub LastOpenRestoration()
        Dim aDoc As Document '２回以上に対応

        ' Only a result of -2 from CheckUnknown prompts. A result of -1 (files present but fewer
        ' than four matching) skips the prompt and leaves the Unknown folder in place.
        If CheckUnknown() < -1 Then
            If MsgBox("前回アプリケーションが正常終了しませんでした。" & vbCr & _
                "編集中のデータがまだ残っています。" & vbCr & _
                "このデータを読み込みますか？" & vbCr & _
                " (キャンセルするとこのデータは破棄されます。)", MsgBoxStyle.Question + MsgBoxStyle.OkCancel, _
                My.Application.Info.ProductName) = MsgBoxResult.Ok Then
                ' OK reopens the leftover contents into the active document and switches to the
                ' loaded-data menus. Cancel deletes the whole Unknown folder.
                aDoc = AppMain.GBL_Appli.GetActiveDocument()
                Dim I As Short = aDoc.ReOpenContents()
                Enabled_OPEN()
                MainMenu_Show()
                aDoc = Nothing
            Else
                'データの破棄
                OperateFile.DeletePath(gblAce.GBL_CurrentDirectory & "Unknown")
            End If
        End If
        ' The Work folder is deleted on every start, whatever the answer. The GBL_TMPD folder is
        ' then created if ExistFile reports it absent.
        OperateFile.DeletePath(gblAce.GBL_CurrentDirectory & "Work")

        'ネットワーク管理の為、ワークディレクトリーがないならば作成
        If ExistFile_.ExistFile(gblAce.GBL_TMPD, 16) = False Then
            'テンプディレクトリを作る
            MkDir(gblAce.GBL_TMPD)
        End If
    End Sub

    '================ 処理内容 ====================
    '空調機器算定
    '==============================================
    Private Sub cmdAC_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAC.Click
        ' Setup screens open without a key check. Only the print, save and Mech commands below go
        ' through Check_Key first.
        AppMain.GBLDebugTrace.ZZStart("frmACE:cmdAC_Click")
        GO_空調機器算定()
    End Sub
    '================ 処理内容 ====================
    '空調機器算定印刷
    '==============================================
    Private Sub cmdACPrn_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdACPrn.Click
        AppMain.GBLDebugTrace.ZZStart("frmACE:cmdACPrn_Click")
        ' The print routine runs only when Check_Key returns True. Otherwise the click has no
        ' effect.
        If AppMain.GBLProtectWrapper.Check_Key = True Then
            GO_空調機器算定印刷()
        End If
    End Sub
    '================ 処理内容 ====================
    'エアバランス設定
    '==============================================
    Private Sub cmdAirBalance_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAirBalance.Click
        AppMain.GBLDebugTrace.ZZStart("frmACE:cmdAirBalance_Click")
        GO_エアバランス()
    End Sub
    '================ 処理内容 ====================
    'エアバランス印刷
    '==============================================
    Private Sub cmdABalaPrn_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdABalaPrn.Click
        AppMain.GBLDebugTrace.ZZStart("frmACE:cmdABalaPrn_Click")
        If AppMain.GBLProtectWrapper.Check_Key = True Then
            GO_エアバランス印刷()
        End If
    End Sub
    '================ 処理内容 ====================
    '各室負荷編集
    '==============================================
    Public Sub mnuEditRoom_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuEditRoom.Click
        On Error GoTo L0
        AppMain.GBLDebugTrace.ZZStart("frmACE:mnuEditRoom_Click")
        ' Forwards to the button handler with the button as sender, so the menu item and the
        ' button share one path.
        cmdFuka_Click(cmdFuka, New System.EventArgs())
        Exit Sub
L0:
        AppMain.GBLDebugTrace.TraceBack()

    End Sub

    '================ 処理内容 ====================
    '各室負荷編集
    '==============================================
    Private Sub cmdFuka_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdFuka.Click
        On Error GoTo L0
        AppMain.GBLDebugTrace.ZZStart("frmACE:cmdFuka_Click")
        ' Same sequence as the GO_ routines: lock the menus, load and show the room editor, hide
        ' the panel, then activate the editor.
        Enabled_EDIT()
        frmEditRoom.FormLoad()
        frmEditRoom.Show()
        MainMenu_Hide()
        ' On error the cursor is restored and the call stack logged. The menus stay in the state
        ' Enabled_EDIT set.
        frmEditRoom.FormActivate()
        Exit Sub
L0:
        MDIEnabled = True
        AppMain.GBLDebugTrace.TraceBack()
    End Sub

    '================ 処理内容 ====================
    '一般データの入力
    '==============================================
    Private Sub cmdIppan_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdIppan.Click
        AppMain.GBLDebugTrace.ZZStart("frmACE:cmdIppan_Click")
        GO_一般()
    End Sub
    '================ 処理内容 ====================
    '換気量計算
    '==============================================
    Private Sub cmdKanki_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdKanki.Click
        AppMain.GBLDebugTrace.ZZStart("frmACE:cmdKanki_Click")
        GO_換気量計算()
    End Sub

    '================ 処理内容 ====================
    '換気量計算印刷
    '==============================================
    Private Sub cmdKankiPrn_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdKankiPrn.Click
        AppMain.GBLDebugTrace.ZZStart("frmACE:cmdKankiPrn_Click")
        If AppMain.GBLProtectWrapper.Check_Key = True Then
            GO_換気量計算印刷()
        End If
    End Sub

    '================ 処理内容 ====================
    '燃焼器具の登録
    '　燃焼器具の登録フォームを起動
    '------------------------------------------------------------
    '返り値：  なし
    '引き数：  　なし
    '備考：   2006/02/22   室毎換気
    '==============================================
    Private Sub GO_燃焼器具登録()

        AppMain.GBLDebugTrace.ZZStart("GO_燃焼器具登録")

        ' There is no On Error here, so a failure reaches mnuOption1_Click, whose handler reports
        ' it and restores the cursor.
        Dim aDoc As Document = AppMain.GBL_Appli.GetActiveDocument
        Dim iModef As Boolean
        MDIEnabled = False

        '   燃焼器具マスタ用のフォームロード
        frmKSelNenKigu.FormLoad()
        ' The form is loaded and kept hidden while its master data loads, and it is displayed only
        ' by the ShowDialog below.
        frmKSelNenKigu.Hide()

        frmKSelNenKigu.LoadMaster()
        Dim wNEN_KIGUCD As String = ""
        ' The arguments must be set before ShowDialog. Here they are mode 1 and an empty code.
        frmKSelNenKigu.SetArg(1, wNEN_KIGUCD) ' 表示する前に引数をセット
        'frmKSelNenKigu フォームを表示する
        frmKSelNenKigu.ShowDialog()
        ' GetArg reads the code and the modified flag back by reference after the dialog closes.
        frmKSelNenKigu.GetArg(wNEN_KIGUCD, iModef)
        '燃焼器具マスタフォームの終了処理
        frmKSelNenKigu.frmKSelNenKigu_FormClosed()
        ' The form's closing routine is called explicitly before Close.
        frmKSelNenKigu.Close()
        MDIEnabled = True
    End Sub


    '================ 処理内容 ====================
    'カーソル表示可能の制御
    'True. カーソル表示可能
    'False. 砂時計の表示
    '==============================================
    Public WriteOnly Property MDIEnabled() As Boolean
        Set(ByVal Value As Boolean)
            ' Write-only busy switch: False shows the wait cursor and True restores the default
            ' one. frmACE_FormClosing also reads the wait cursor as the sign that work is in
            ' progress.
            Const ENABLED As Boolean = True
            Const DISABLED As Boolean = False
            Select Case Value
                Case DISABLED
                    Cursor = System.Windows.Forms.Cursors.WaitCursor
                Case ENABLED
                    ' DoEvents lets queued window messages run before the cursor returns to
                    ' normal.
                    System.Windows.Forms.Application.DoEvents()
                    Cursor = System.Windows.Forms.Cursors.Default
            End Select
        End Set
    End Property

    '================ 処理内容 ====================
    'フォームの初期処理
    '------------------------------------------------------------
    '返り値：  　なし
    '引き数：   なし
    '==============================================
    Public Sub Load_Initialize()
        On Error GoTo L0
        AppMain.GBLDebugTrace.ZZEnt("Load_Initialize")
        'アクティブオブジェクトを初期化する
        Enabled_INIT()
        ' Enabled_INIT runs first, so the menus start in the no-data state before any restored
        ' document changes them.
        MDIEnabled = False

        Me.picMenuBase.BorderStyle = System.Windows.Forms.BorderStyle.None
        ' From here on, resizes save the main form state.
        FrmActivateFlag = 1
        MDIEnabled = True

        ' Runs last, so a restored document can switch the menus to the loaded-data state set by
        ' Enabled_OPEN.
        LastOpenRestoration()
        AppMain.GBLDebugTrace.ZZExit("Load_Initialize")
        Exit Sub
L0:
        AppMain.GBLDebugTrace.TraceBack()
        FileClose()
        MDIEnabled = True
    End Sub

    '================ 処理内容 ====================
    'Unknownフォルダに残っている一時ファイルの有無の判断
    '==============================================
    Private Function CheckUnknown() As Short
        AppMain.GBLDebugTrace.ZZEnt("CheckUnknown")
        Dim Ret As Short = 0
        Dim Value As Short = 0
        Dim DirStr As String

        ' Return value is 0 when Unknown holds no files, -1 when it holds any file, and -2 once
        ' four files ending .IPC, .DRAT, .OND or .BKN have been counted. Value counts files, not
        ' distinct extensions, so repeats of one extension also add up to four.
        DirStr = UCase(Dir(gblAce.GBL_CurrentDirectory & "Unknown\*.*"))
        ' Dir with a pattern returns the first file name and Dir() with no argument returns the
        ' next. An empty string ends the list. UCase makes the extension test ignore case.
        Do While DirStr <> ""
            Ret = -1

            ' .DRAT has five characters, so it is checked with Right(…, 5). The other three
            ' extensions use four. For example, a.ipc, b.drat, c.ond and d.bkn reach the count of
            ' four on the fourth name.
            If Strings.Right(DirStr, 4) = ".IPC" Or _
               Strings.Right(DirStr, 5) = ".DRAT" Or _
               Strings.Right(DirStr, 4) = ".OND" Or _
               Strings.Right(DirStr, 4) = ".BKN" Then
                Value = Value + 1
            End If

            If Value = 4 Then
                Ret = -2
                Exit Do
            End If
            ' Dir() with no argument continues the same directory listing.
            DirStr = UCase(Dir())
        Loop
        CheckUnknown = Ret
        AppMain.GBLDebugTrace.ZZExit("CheckUnknown")
    End Function

    '================ 処理内容 ====================
    '初期処理
    '==============================================
    '2006/10/03  横断画面
    Public Sub FormLoad()
        ' mInitCtrlArray must run first, because every Enabled_ routine indexes the menu arrays it
        ' fills.
        AppMain.GBLDebugTrace.ZZStart("frmACE:MDIForm_Load")
        'コントロール配列
        mInitCtrlArray()
        AppUtilForDotNet.Load_Image("icons-a.ico", Icon)
        Me.Icon = Icon
        Text = My.Application.Info.ProductName
        'プロテクト用
        If AppMain.GBLProtectWrapper.trial = True Then
            Text &= " 【体験版】"
        End If
        Dim mdiCli As System.Windows.Forms.MdiClient
        ' The MDI client area is a separate control, so it gets the form's own back colour to
        ' match.
        mdiCli = GetMdiClient()
        mdiCli.BackColor = BackColor
        ' 0 keeps resizes during startup from being saved, until Load_Initialize sets the flag to
        ' 1.
        FrmActivateFlag = 0
    End Sub

    Private Sub frmACE_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Cancel starts from the incoming value and is copied back to eventArgs only when True, so
        ' this handler never clears a cancel set elsewhere.
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
        Dim mnuFileExitEnabled As Boolean
        Dim mnuFileEnabled As Boolean
        ' Menu states are captured before the trace call and before any exit processing can change
        ' them.
        mnuFileExitEnabled = mnuFileExit.Enabled
        mnuFileEnabled = mnuFile.Enabled
        On Error GoTo L0
        AppMain.GBLDebugTrace.ZZStart("MDIForm:QueryUnload")

        ' Closing is refused in two cases. The first is a user close while the wait cursor is up.
        ' The second, for any close reason, is the Exit item or File menu being disabled while not
        ' busy, for example after Enabled_STOP or Enabled_NO_OVERWRITE.
        If (UnloadMode = System.Windows.Forms.CloseReason.UserClosing And Me.Cursor Is System.Windows.Forms.Cursors.WaitCursor) Or _
           ((mnuFileExitEnabled = False Or mnuFileEnabled = False) And Me.Cursor <> System.Windows.Forms.Cursors.WaitCursor) Then
            MsgBox("作業中につき、今は終了できません。", MsgBoxStyle.Exclamation, My.Application.Info.ProductName & " 終了")
            Cancel = True
        Else
            ' ExitEvent's result is converted to Boolean, so any nonzero result cancels the close.
            ' Cleanup runs only when it returns 0.
            Cancel = CBool(AppMain.GBL_Appli.ExitEvent())

            If CBool(Cancel) = False Then
                If AppMain.GBLProtectWrapper.trial = True Then
                Else
                    ' Outside trial mode, Check_End is called before the other forms close.
                    AppMain.GBLProtectWrapper.Check_End()
                End If
                'データの解放
                ChildFormAllUnload()
                '【アプリケーション】
                'データの消去
                OperateFile.DeletePath(gblAce.GBL_TMPD)
                'テンプディレクトリのファイルも削除
                If Environ("TEMP") <> "" Then
                    Dim strTempDir As String
                    strTempDir = Environ("TEMP") & "\APACR03\ACE\"
                    OperateFile.DeletePath(strTempDir)
                End If
            End If
        End If

        ' CBool(True) compares as -1, so any True Cancel sets eventArgs.Cancel.
        If CBool(Cancel) <> 0 Then
            eventArgs.Cancel = True
        End If
        Exit Sub
L0:
        AppMain.GBLDebugTrace.TraceBack()
        ' If an error occurs, the Cancel value reached so far is written back.
        eventArgs.Cancel = Cancel
    End Sub

    Private Sub frmACE_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize
        ' Also called directly from frmACE_Shown with Nothing arguments to re-run the layout.
        Dim Lef As Integer
        Dim Wid As Integer
        Dim Top As Integer
        Dim HGT As Integer
        AppMain.GBLDebugTrace.ZZStart("frmACE:MDIForm_Resize")
        '2013/05/15 frmace初期化中ならばリターン
        If IsInitializing Then Exit Sub
        ' Minimized windows get neither the minimum-size rule nor a layout pass. The state save at
        ' the end still runs.
        If WindowState <> System.Windows.Forms.FormWindowState.Minimized Then
            If WindowState = System.Windows.Forms.FormWindowState.Normal Then
                Top = Me.Top
                Lef = Me.Left
                ' Normal windows are kept at least 715 by 525 times the DPI factors. With factors
                ' of 1.25, the minimum is CInt(893.75) = 894 wide and CInt(656.25) = 656 high, so
                ' a width of 800 is raised to 894.
                If Me.Width > (715 * DPIUtil.GBL_DPIFactorX) Then
                    Wid = Me.Width
                Else
                    Wid = CInt(715 * DPIUtil.GBL_DPIFactorX)
                End If
                If Me.Height < (525 * DPIUtil.GBL_DPIFactorY) Then
                    HGT = CInt(525 * DPIUtil.GBL_DPIFactorY)
                Else
                    HGT = Me.Height
                End If
                ' SetBounds can raise Resize again. On that pass the size already meets the
                ' minimum, so it is not changed further.
                Me.SetBounds(Lef, Top, Wid, HGT)
            End If
            ' A visible menu panel is laid out again. When the panel is hidden, each open child
            ' form is resized instead.
            If pnlMainMenu.Visible <> True Then
                ChildFormAllResize()
            Else
                MainMenu_Show()
            End If
        End If

        ' Saved on every resize once Load_Initialize has set the flag to 1.
        If FrmActivateFlag = 1 Then
            AppMain.GBL_Appli.regist_MainFormState()
            AppMain.GBL_Appli.SaveThis()
        End If
    End Sub

    Private Sub frmACE_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        '開いていたフォームサイズの情報を登録
        On Error GoTo L1
        ' The window state is saved once more before AppMain.Destruct_Class.
        AppMain.GBL_Appli.regist_MainFormState()
        AppMain.GBL_Appli.SaveThis()

        AppMain.Destruct_Class()
L0:
        Exit Sub
L1:
        ' Any error resumes at L0 and exits, so the calls after the failing one are skipped.
        Resume L0
    End Sub

    '================ 処理内容 ====================
    '編集＋物件データの入力ー実行
    '------------------------------------------------------------
    '返り値：    　なし
    '引き数：   　なし
    '==============================================
    Public Sub mnuEdit1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuEdit1.Click
        AppMain.GBLDebugTrace.ZZStart("frmACE:mnuEdit1_Click")
        GO_一般()
    End Sub
    '================ 処理内容 ====================
    '編集＋エアバランス設定・印刷
    '------------------------------------------------------------
    '返り値：    　なし
    '引き数：   　なし
    '==============================================
    Public Sub mnuEditAB_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        ' Attached by AddHandler in mInitCtrlArray rather than by Handles. GetCtrlIndex turns the
        ' clicked item into its array slot, and a slot other than 0 or 1 does nothing.
        Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(eventSender)
        AppMain.GBLDebugTrace.ZZStart("frmACE:mnuEditAB_Click")
        Select Case Index
            Case 0
                GO_エアバランス()
            Case 1
                If AppMain.GBLProtectWrapper.Check_Key = True Then
                    GO_エアバランス印刷()
                End If
        End Select
    End Sub
    '================ 処理内容 ====================
    '編集＋空調機器出力の印刷
    '------------------------------------------------------------
    '返り値：    　なし
    '引き数：   　なし
    '==============================================
    Public Sub mnuEditAC_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(eventSender)
        AppMain.GBLDebugTrace.ZZStart("frmACE:mnuEditAC_Click")
        Select Case Index
            Case 0
                GO_空調機器算定()
            Case 1
                If AppMain.GBLProtectWrapper.Check_Key = True Then
                    GO_空調機器算定印刷()
                End If
        End Select
    End Sub
    '================ 処理内容 ====================
    '編集＋換気量計算出力の印刷
    '------------------------------------------------------------
    '返り値：    　なし
    '引き数：   　なし
    '==============================================
    Public Sub mnuEditEX_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(eventSender)
        AppMain.GBLDebugTrace.ZZStart("frmACE:mnuEditEX_Click")
        Select Case Index
            Case 0
                GO_換気量計算()
            Case 1
                If AppMain.GBLProtectWrapper.Check_Key = True Then
                    GO_換気量計算印刷()
                End If
        End Select
    End Sub
    '================ 処理内容 ====================
    'ファイル＋別名で保存の実行
    '------------------------------------------------------------
    '返り値：   　なし
    '引き数：  　なし
    '==============================================
    Public Sub mnuFileChangeSave_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFileChangeSave.Click
        AppMain.GBLDebugTrace.ZZStart("frmACE:mnuFileChangeSave_Click")
        If AppMain.GBLProtectWrapper.Check_Key = True Then
            FileChangeSave()
        End If
    End Sub

    '================ 処理内容 ====================
    '別名で保存の実行
    '------------------------------------------------------------
    '摘要：   　新規にファイル名をつけて物件データの書き込みする。
    '        変更点：AliasWriteDocEventを呼ぶ
    '------------------------------------------------------------
    '備考：       2006.02.14
    '==============================================
    Private Sub FileChangeSave()

        On Error GoTo L0
        AppMain.GBLDebugTrace.ZZEnt("FileChangeSave")

        ' Enabled = False disables the whole form during the write, on top of the wait cursor.
        MDIEnabled = False
        Enabled = False

        MainMenu_Hide()
        ' The save-as result is not checked. The loaded-data menus are applied after it either
        ' way.
        Dim iRet As Short = AppMain.GBL_Appli.AliasWriteDocEvent()

        Enabled_OPEN()
        MDIEnabled = True
        Enabled = True

        MainMenu_Show()
        AppMain.GBLDebugTrace.ZZExit("FileChangeSave")
        Exit Sub
L0:
        Dim errstr As String
        errstr = "物件データの書き込み中にエラーが発生しました。" & vbCr & Err.Description & "（" & System.Math.Abs(Err.Number) & "）"
        MsgBox(errstr, MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, My.Application.Info.ProductName & " 物件データ別名書き込み")

        ' The error path re-enables the form and re-shows the panel but does not run Enabled_OPEN.
        MDIEnabled = True
        Enabled = True
        MainMenu_Show()
    End Sub

    '================ 処理内容 ====================
    '上書き保存の実行
    '------------------------------------------------------------
    '返り値：    　なし
    '引き数：  　なし
    '摘要： 　トランザクションに新規データがある場合、別名保存処理相当
    '　　　　　　トランザクションに新規データが無い場合、上書き保存処理相当
    '==============================================
    Private Sub FileOverWrite()

        ' New data is always written through save-as. Existing data is overwritten unless
        ' ExistFile flags the file, in which case the user may save under a new name instead.
        On Error GoTo L0
        AppMain.GBLDebugTrace.ZZEnt("FileOverWrite")

        MDIEnabled = False
        Enabled = False

        MainMenu_Hide()
        Dim iRet As Short
        Dim aDoc As Document = AppMain.GBL_Appli.GetActiveDocument()
        If aDoc.IsNewData() = True Then
            iRet = AppMain.GBL_Appli.AliasWriteDocEvent()
        Else
            ' Cancel at the prompt writes nothing, but the menus and panel are still restored
            ' below.
            If ExistFile_.ExistFile(aDoc.GetDataPath, 1) = True Then
                '読込み中のデータファイルが読込みのみの場合、
                '上書き出来ないが、別名を保存は出来る
                If MsgBox("読込み中の物件ファイルは読込み専用です。" & vbCr & _
                       "編集を保存する場合は名前を変更してください。" & vbCr & _
                       "保存しますか？", MsgBoxStyle.Question + MsgBoxStyle.OkCancel, _
                       My.Application.Info.ProductName) = MsgBoxResult.Ok Then
                    iRet = AppMain.GBL_Appli.AliasWriteDocEvent()
                End If
            Else
                iRet = AppMain.GBL_Appli.OverWriteDocEvent()
            End If
        End If

        ' Menus return to the loaded-data state whichever save path ran.
        Enabled_OPEN()

        aDoc = Nothing
        MDIEnabled = True
        Enabled = True

        MainMenu_Show()
        AppMain.GBLDebugTrace.ZZExit("FileOverWrite")
        Exit Sub
L0:
        Dim errstr As String
        errstr = "物件データの書き込み中にエラーが発生しました。" & vbCr & Err.Description & "（" & System.Math.Abs(Err.Number) & "）"
        MsgBox(errstr, MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, My.Application.Info.ProductName & " 物件データ上書き")
        MDIEnabled = True
        Enabled = True
        MainMenu_Show()
    End Sub

    '================ 処理内容 ====================
    'ﾌｧｲﾙ＋物件データのコピー実行
    '------------------------------------------------------------
    '返り値：    　なし
    '引き数：   　なし
    '==============================================
    Public Sub mnuFileCopy_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFileCopy.Click
        On Error GoTo L0
        AppMain.GBLDebugTrace.ZZStart("frmACE:mnuFileCopy_Click")
        ' Order matters: FormLoad, then Activate_Renamed, then the modal display, and Dispose
        ' afterwards, so the next use gets a new default instance.
        frmCopyData.FormLoad() 'リソースをロック
        frmCopyData.Activate_Renamed()      '自律処理
        frmCopyData.ShowDialog()
        frmCopyData.Dispose()   'リソースの開放
        Exit Sub
L0:
        Dim errstr As String
        errstr = "物件データのコピー中にエラーが発生しました。" + vbCr + _
            Err.Description & "（" & System.Math.Abs(Err.Number) & "）"
        MsgBox(errstr, MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "ACE 物件データコピー")
        MDIEnabled = True
    End Sub

    '================ 処理内容 ====================
    'ﾌｧｲﾙ＋物件データ削除実行
    '------------------------------------------------------------
    '返り値：    　なし
    '引き数：  　なし
    '==============================================
    Public Sub mnuFileDel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFileDel.Click
        AppMain.GBLDebugTrace.ZZStart("frmACE:mnuFileDel_Click")
        FileDelete()
    End Sub

    '================ 処理内容 ====================
    '終了の実行
    '------------------------------------------------------------
    '返り値：   　なし
    '引き数：  　なし
    '==============================================
    Public Sub mnuFileExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFileExit.Click
        AppMain.GBLDebugTrace.ZZStart("frmACE:mnuFileExit_Click")
        ' Close goes through frmACE_FormClosing, which can refuse or cancel the exit.
        Me.Close()
    End Sub
    '================ 処理内容 ====================
    '物件データファイル削除の実行
    '------------------------------------------------------------
    '返り値：  　なし
    '引き数：   なし
    '==============================================
    Private Sub FileDelete()

        On Error GoTo L0
        AppMain.GBLDebugTrace.ZZEnt("FileDelete")
        MDIEnabled = False

        ' Only the cursor is changed around the delete event. Menus and panel are not updated
        ' here.
        AppMain.GBL_Appli.DeleteDocFileEvent()

        MDIEnabled = True
        AppMain.GBLDebugTrace.ZZExit("FileDelete")
        Exit Sub
L0:
        Dim errstr As String
        errstr = "物件データの削除中にエラーが発生しました。" & vbCr & Err.Description & "（" & System.Math.Abs(Err.Number) & "）"
        MsgBox(errstr, MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, My.Application.Info.ProductName & " 物件データ削除")
        MDIEnabled = True
    End Sub

    '================ 処理内容 ====================
    'ファイル＋MECHのメニュー　処理
    '------------------------------------------------------------
    '変更履歴：    2003/09/19
    '==============================================
    Public Sub mnuFileFromMech_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFileFromMech.Click
        AppMain.GBLDebugTrace.ZZStart("frmACE:mnuFileFromMech_Click")
        If AppMain.GBLProtectWrapper.Check_Key = True Then
            FileOpenMech()
        End If
    End Sub

    '================ 処理内容 ====================
    'ファイル＋新規作成の実行
    '------------------------------------------------------------
    '返り値：    　なし
    '引き数：    　なし
    '==============================================
    Public Sub mnuFileNew_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFileNew.Click
        AppMain.GBLDebugTrace.ZZStart("frmACE:mnuFileNew_Click")
        FileNew()
    End Sub

    '================ 処理内容 ====================
    'ファイル＋最近使ったファイルの実行(ファイル履歴対応)
    '------------------------------------------------------------
    '返り値：    　なし
    '引き数：    　なし
    '==============================================
    'INDEXは　配列番号
    Public Sub mnuFileOld_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        ' The slot of the clicked history item is the index passed to FileOldOpen.
        Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(eventSender)
        AppMain.GBLDebugTrace.ZZStart("frmACE:mnuFileOld_Click")
        FileOldOpen(Index)

    End Sub

    '================ 処理内容 ====================
    'ファイル＋開くの実行(ファイル履歴対応)
    '------------------------------------------------------------
    '返り値：    　なし
    '引き数：    　なし
    '==============================================
    Public Sub mnuFileOpen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFileOpen.Click
        AppMain.GBLDebugTrace.ZZStart("frmACE:mnuFileOpen_Click")
        ' Same entry as the toolbar _OPEN button, with the same argument.
        FileOpen(6)
    End Sub
    '================ 処理内容 ====================
    'ファイル＋プリンタの設定
    '------------------------------------------------------------
    Public Sub mnuFilePrinter_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFilePrinter.Click
        On Error GoTo L1
        AppMain.GBLDebugTrace.ZZStart("frmACE:mnuFilePrinter_Click()")
        Call PrinterSet()
L0:
        Exit Sub
L1:
        ' That one error number resumes at L0 and exits without a message. Any other error is
        ' shown with its signed number, because Abs is not applied here.
        If Err.Number = 28663 Then
            'ユーザーがダイアログ・ボックスで「キャンセル」を選択しました。
            Resume L0
        End If
        Dim errstr As String
        errstr = "プリンタの設定でエラーが発生しました。" & vbCr & Err.Description & "(" & Err.Number & ")"
        MsgBox(errstr, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, My.Application.Info.ProductName & " プリンタの設定")
    End Sub
    '================ 処理内容 ====================
    'プリンタの設定
    '　プリンタの設定ダイアログを表示する
    '------------------------------------------------------------
    '返り値：    　なし
    '引き数：    　なし
    '==============================================
    Private Sub PrinterSet()
        ' The printer dialog is shared through AppUtilForDotNet. Errors from it reach
        ' mnuFilePrinter_Click's handler.
        AppUtilForDotNet.PrinterSetCommon()
    End Sub
    '================ 処理内容 ====================
    'ファイル＋印刷の余白設定
    '------------------------------------------------------------
    Public Sub mnuFilePrintMargin_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFilePrintMargin.Click
        On Error GoTo L0
        AppMain.GBLDebugTrace.ZZStart("frmACE:mnuFilePrintMargin_Click()")
        ' Errors from the margin dialog are only logged.
        Call MarginSet()
        Exit Sub
L0:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub
    '================ 処理内容 ====================
    '上書き保存の実行
    '------------------------------------------------------------
    '返り値：    　なし
    '引き数：  　なし
    '==============================================
    Public Sub mnuFileOverWrite_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFileOverWrite.Click
        AppMain.GBLDebugTrace.ZZStart("frmACE:mnuFileOverWrite_Click")
        If AppMain.GBLProtectWrapper.Check_Key = True Then
            FileOverWrite()
        End If
    End Sub
    '================ 処理内容 ====================
    'ヘルプ＋HPへ案内
    '------------------------------------------------------------
    Public Sub mnuHelpPage_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuHelpPage.Click
        On Error GoTo L0
        ' Process.Start hands the address to the system's default handler. A failure is only
        ' logged.
        System.Diagnostics.Process.Start("https://www.vendor.example/apac/")
        Exit Sub
L0:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub
    '================ 処理内容 ====================
    'ヘルプ＋サポート案内
    '------------------------------------------------------------
    Public Sub mnuHelpSupport_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuHelpSupport.Click
        ' No error handler here, so a failure to load or show the dialog is not caught in this
        ' routine.
        frmSUPPORT.FormLoad()
        frmSUPPORT.ShowDialog()
    End Sub

    '================ 処理内容 ====================
    'ヘルプ＋バージョン情報
    '------------------------------------------------------------
    Public Sub mnuHelpVersion_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuHelpVersion.Click
        On Error GoTo L0
        AppMain.GBLDebugTrace.ZZStart("frmACE:mnuHelpVersion_Click()")
        '2013/03/03 バージョン表記
        frmAceVer.FormLoad()
        frmAceVer.ShowDialog()
        Exit Sub
L0:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub
    '================ 処理内容 ====================
    'オプション＋以下の設定の実行
    '------------------------------------------------------------
    '返り値：    　なし
    '引き数：    　なし
    '==============================================
    'INDEXは　配列番号
    Public Sub mnuOption1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        ' The slot is read before On Error, so a failure in GetCtrlIndex is not caught by L0.
        Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(eventSender)
        On Error GoTo L0
        AppMain.GBLDebugTrace.ZZStart("frmACE:mnuOption1_Click")
        Select Case Index
            Case 0
                frmPlace.FormLoad()
                frmPlace.ShowDialog() '  外部
            Case 1
                GO_燃焼器具登録()
            Case 2
                frmCalcSenzu.FormLoad()
                frmCalcSenzu.ShowDialog() '  外部
                ' A form shown with ShowDialog is hidden, not disposed, when it closes. Dispose
                ' releases it so the next use creates a fresh default instance. The toolbar _CALC
                ' path does not do this.
                frmCalcSenzu.Dispose()
        End Select
        Exit Sub
L0:
        Dim errstr As String
        errstr = Err.Description & "（" & System.Math.Abs(Err.Number) & "）"
        MsgBox(errstr, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, My.Application.Info.ProductName)
        MDIEnabled = True
    End Sub

    '================ 処理内容 ====================
    'ツールバーボタン[押下時]
    '------------------------------------------------------------
    '返り値：    　なし
    '引き数：　　なし
    '==============================================
    Private Sub Toolbar1_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _SAVE.Click, _OPEN.Click, _MECH.Click, _DRAW.Click, _CALC.Click, _DocDump.Click, _NEW.Click
        ' One handler serves seven toolbar buttons, chosen by item name. _DRAW has no case, so
        ' clicking it only sets and clears the busy cursor.
        Dim button1 As System.Windows.Forms.ToolStripItem = CType(eventSender, System.Windows.Forms.ToolStripItem)
        On Error GoTo L0
        AppMain.GBLDebugTrace.ZZStart("frmACE:Toolbar1_ButtonClick")
        ' The routines called here set MDIEnabled themselves. This outer pair makes the cursor
        ' busy during dispatch and normal again at the end.
        MDIEnabled = False
        Select Case button1.Name
            Case "_NEW"
                FileNew()
            Case "_OPEN"
                FileOpen(6)
            Case "_SAVE"
                If AppMain.GBLProtectWrapper.Check_Key = True Then
                    FileOverWrite()
                End If
            Case "_MECH"
                If AppMain.GBLProtectWrapper.Check_Key = True Then
                    FileOpenMech()
                End If
            Case "_CALC"
                frmCalcSenzu.FormLoad()
                frmCalcSenzu.ShowDialog()
            ' Passes to the active document's DebugDump.
            Case "_DocDump"
                AppMain.GBL_Appli.GetActiveDocument().DebugDump()
        End Select
        MDIEnabled = True
        Exit Sub
L0:
        Dim errstr As String
        errstr = Err.Description & "（" & System.Math.Abs(Err.Number) & "）"
        MsgBox(errstr, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, My.Application.Info.ProductName)
        MDIEnabled = True
    End Sub

    Public Function GetMdiClient() As System.Windows.Forms.MdiClient
        Dim ctl As System.Windows.Forms.Control
        ' An MDI container keeps its children inside an MdiClient control in Controls. The first
        ' one found is returned.
        For Each ctl In Me.Controls
            If TypeOf ctl Is System.Windows.Forms.MdiClient Then
                Return CType(ctl, System.Windows.Forms.MdiClient)
            End If
        Next ctl
        ' Nothing is returned when the form has no MdiClient.
        Return Nothing
    End Function

    Private Sub frmACE_MdiChildActivate(ByVal Eventender As System.Object, ByVal EventArgs As System.EventArgs) Handles Me.MdiChildActivate
        Dim PrtTitle As String = ""
        If AppMain.GBLProtectWrapper.trial = True Then
            PrtTitle = " 【体験版】"
        End If
        ' With an active child whose text is "X", the title becomes the product name, the trial
        ' mark when in trial mode, then " - [X]". With no active child the suffix is dropped.
        If Not Me.ActiveMdiChild Is Nothing Then
            Me.Text = My.Application.Info.ProductName & PrtTitle & " - [" & Me.ActiveMdiChild.Text & "]"
        Else
            Me.Text = My.Application.Info.ProductName & PrtTitle
        End If
    End Sub

    Private Sub frmACE_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Load can occur more than once for a form. The flag keeps the DPI scaling to a single
        ' pass.
        If PVTDPIResize = False Then
            DPIUtil.AllResizeByDPI(Me, True)
            PVTDPIResize = True
        End If
    End Sub

    '================ 処理内容 ====================
    'ステータスバー更新
    '------------------------------------------------------------
    '返り値：    　なし
    '引き数：  　なし
    '==============================================
    Public Sub SetStatusBar()

        AppMain.GBLDebugTrace.ZZEnt("SetStatusBar")
        ' Writes the same status values as Enabled_OPEN without touching any menu.
        stbHeading.Items(1).Text = AppMain.GBL_Appli.GetActiveDocument().GetPrimName()
        stbHeading.Items(3).Text = gbl_DRATELIN.Gbl_SOLDEVO_Bukken.BLD
        lblFullPath.Text = AppMain.GBL_Appli.GetActiveDocument().GetDataPath()
        AppMain.GBLDebugTrace.ZZExit("SetStatusBar")
    End Sub

    Private Sub frmACE_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Placeholders so that frmACE_Resize can be called directly further down.
        Dim dummy As Object = Nothing
        Dim eventArgs As System.EventArgs = Nothing
        On Error GoTo L0
        AppMain.GBLDebugTrace.ZZStart("frmACE_Shown")
        '関連付けでのロードを保留中の処理を行うシーケンス 2011/03/30

        Dim OsParams() As String
        Dim OsParam As String
        Dim ret As Integer

        Dim FileName As String = ""

        ' コマンドライン引数を取得
        OsParams = Environment.GetCommandLineArgs()

        ' The first argument is the executable path. The first argument ending in .APACA, after
        ' trimming and ignoring case, is taken and the rest are skipped.
        For Each OsParam In OsParams
            '拡張子が物件ファイルである事
            If UCase(Strings.Right(Trim(OsParam), 6)) = ".APACA" Then
                FileName = Trim(OsParam)
                Exit For
            End If
        Next
        '            物件ファイルオープン処理　起動時に一度だけ実行
        If FileName <> "" Then
            ' The form is disabled and the panel hidden while the document opens. Shown fires only
            ' the first time the form is displayed, so this open runs once.
            Me.Enabled = False
            Me.pnlMainMenu.Visible = False
            '2013/07/23 ファイルオープン
            ret = AppMain.GBL_Appli.OpenExistDocEvent(-2, 2)
            Me.Enabled = True
            ' A result below 8 counts as opened: status bar, menus, save items and panel are set,
            ' and the resize pass lays the panel out. Any other result leaves the panel hidden.
            If ret < 8 Then
                SetStatusBar() '2011/06/23
                Enabled_OPEN()
                mnuFileOverWrite.Enabled = True
                mnuFileChangeSave.Enabled = True
                EnabledProtect()
                Me.pnlMainMenu.Visible = True
                ' The resize handler runs the layout pass and, if the flag is set, saves the
                ' window state.
                frmACE_Resize(dummy, eventArgs) '画面更新の為リサイズをイベントへ
            End If
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End If

        Exit Sub
L0:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub


    '================ 処理内容 ====================
    'ファイル履歴の削除
    '------------------------------------------------------------
    '返り値：    　なし
    '引き数：   　なし
    '==============================================
    Private Sub mnuFileOldDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileOldDelete.Click
        On Error GoTo L0
        AppMain.GBLDebugTrace.ZZStart("mnuFileOldDelete_Click")
        ' Clears the stored file history. Errors are only logged.
        AppMain.GBL_Appli.gDeleteDocHistory()
        Exit Sub
L0:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub

    '================ 処理内容 ====================
    'コントロール配列の初期処理
    '------------------------------------------------------------
    '返り値：    　なし
    '引き数：   　なし
    '==============================================
    '2006/10/03  横断画面
    Private Sub mInitCtrlArray()
        AppMain.GBLDebugTrace.ZZEnt("mInitCtrlArray")
        ' The designer items are copied into arrays so the handlers and Enabled_ routines can
        ' address them by index.
        mnuEditAB(0) = _mnuEditAB_0
        mnuEditAB(1) = _mnuEditAB_1
        mnuEditAC(0) = _mnuEditAC_0
        mnuEditAC(1) = _mnuEditAC_1
        mnuEditEX(0) = _mnuEditEX_0
        mnuEditEX(1) = _mnuEditEX_1
        mnuFileOld(0) = _mnuFileOld_0
        mnuFileOld(1) = _mnuFileOld_1
        mnuFileOld(2) = _mnuFileOld_2
        mnuFileOld(3) = _mnuFileOld_3
        mnuOption1(0) = _mnuOption1_0
        mnuOption1(1) = _mnuOption1_1
        mnuOption1(2) = _mnuOption1_2
        pnlMenu(0) = _pnlMenu_0
        pnlMenu(1) = _pnlMenu_1
        pnlMenu(2) = _pnlMenu_2
        pnlMenu(3) = _pnlMenu_3
        pnlMenu(4) = _pnlMenu_4
        pnlMenu(5) = _pnlMenu_5
        '↓デザイナで追加はされない 2011/03/24
        RemoveHandler _mnuEditAB_0.Click, AddressOf mnuEditAB_Click
        ' Each handler is removed before it is added. Removing one that is not attached has no
        ' effect, and a second run therefore cannot attach it twice and run the command twice per
        ' click.
        RemoveHandler _mnuEditAB_1.Click, AddressOf mnuEditAB_Click
        RemoveHandler _mnuEditAC_0.Click, AddressOf mnuEditAC_Click
        RemoveHandler _mnuEditAC_1.Click, AddressOf mnuEditAC_Click
        RemoveHandler _mnuEditEX_0.Click, AddressOf mnuEditEX_Click
        RemoveHandler _mnuEditEX_1.Click, AddressOf mnuEditEX_Click
        RemoveHandler _mnuFileOld_0.Click, AddressOf mnuFileOld_Click
        RemoveHandler _mnuFileOld_1.Click, AddressOf mnuFileOld_Click
        RemoveHandler _mnuFileOld_2.Click, AddressOf mnuFileOld_Click
        RemoveHandler _mnuFileOld_3.Click, AddressOf mnuFileOld_Click
        RemoveHandler _mnuOption1_0.Click, AddressOf mnuOption1_Click
        RemoveHandler _mnuOption1_1.Click, AddressOf mnuOption1_Click
        RemoveHandler _mnuOption1_2.Click, AddressOf mnuOption1_Click
        ' These four groups route to the indexed handlers, which read the slot back with
        ' GetCtrlIndex.
        AddHandler _mnuEditAB_0.Click, AddressOf mnuEditAB_Click
        AddHandler _mnuEditAB_1.Click, AddressOf mnuEditAB_Click
        AddHandler _mnuEditAC_0.Click, AddressOf mnuEditAC_Click
        AddHandler _mnuEditAC_1.Click, AddressOf mnuEditAC_Click
        AddHandler _mnuEditEX_0.Click, AddressOf mnuEditEX_Click
        AddHandler _mnuEditEX_1.Click, AddressOf mnuEditEX_Click
        AddHandler _mnuFileOld_0.Click, AddressOf mnuFileOld_Click
        AddHandler _mnuFileOld_1.Click, AddressOf mnuFileOld_Click
        AddHandler _mnuFileOld_2.Click, AddressOf mnuFileOld_Click
        AddHandler _mnuFileOld_3.Click, AddressOf mnuFileOld_Click
        AddHandler _mnuOption1_0.Click, AddressOf mnuOption1_Click
        AddHandler _mnuOption1_1.Click, AddressOf mnuOption1_Click
        AddHandler _mnuOption1_2.Click, AddressOf mnuOption1_Click
        '↑デザイナで追加はされない
        AppMain.GBLDebugTrace.ZZExit("mInitCtrlArray")
    End Sub

End Class
