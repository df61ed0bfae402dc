' Runs the unit air-conditioner calculation form through its life. FormLoad resets the data
' buffers, draws the unit labels, fills the choice lists and sets up the sheets, and it leaves the
' tab hidden and FrmActivateFlag at 0. FormActivate then finishes the display once and sets the
' flag to 1, and the change and option handlers do nothing until it is 1. Resize_Renamed lays the
' tab, the panels and the buttons out to fill the MDI client. cmdOK_Click takes in the shown page,
' calculates, writes the ACU record and the system flags, then hands control back to the selection
' windows and closes.
Option Strict Off
Option Explicit On

Imports FarPoint.Win.Spread.CellType

Partial Friend Class frmMACU
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the same tab-change handler the user would trigger, so the current page's edits are
    ''' taken in before Santei. On any runtime error, control jumps to Syori_Err, which leaves this
    ''' form open.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        Dim wint As Short
        Dim f As Short
        Dim errcode As Short
        Dim sykei As Short
        Dim waprogaitoki As Boolean

        ' Pending window messages are processed before the handler reads any control state.
        System.Windows.Forms.Application.DoEvents()
        On Error GoTo Syori_Err
        With AppMain.GBLDebugTrace
            .ZZStart("frmMACU:cmdOK_Click")

            ' f becomes -1 only when the ACU file cannot be opened.
            f = 0 'OUT : エラーNo

            'タブページ切り替えイベントを発生させる
            If ((gblAce.GBL_KEITOU.Syukei = 20101) Or (ACUDATA.Capacity.KeisanKubun = 3)) Then

                ' Which selected pages need the handler call depends on the system kind: index 0
                ' or 2 in this branch, index 0 or 3 otherwise. The handler is called directly
                ' because the selected index has not changed.
                If ((Me.tabMACU.SelectedIndex = 0) Or (Me.tabMACU.SelectedIndex = 2)) Then
                    Call tabMACU_SelectedIndexChanged(eventSender, eventArgs)
                End If
            Else
                If ((Me.tabMACU.SelectedIndex = 0) Or (Me.tabMACU.SelectedIndex = 3)) Then
                    Call tabMACU_SelectedIndexChanged(eventSender, eventArgs)
                End If
            End If

            getACUBasicCond() '# ADD 2009.01.14

            errcode = Santei()

            ' FileClose with no arguments closes every file opened through the VB file functions,
            ' so no earlier handle stays open when the ACU file is opened for random writing.
            FileClose() 'ひとまず全てのﾌｧｲﾙを閉じる。

            'ACUテーブルファイルオープン
            wint = FILOPEN.FileOpenMan(gblAce.GBL_WorkingDirectory & ".ACU", "RAND_W", typAcu.ACUInformRecLength)
            ' A negative handle means the open failed. All saving is then skipped, including
            ' WriteHEYA and the flag updates, and the form stays open after the message.
            If wint < 0 Then
                f = -1
                MsgBox("ACUテーブルファイルを開けません。" & gblAce.GBL_WorkingDirectory & ".ACU", MsgBoxStyle.Exclamation)
                Exit Sub
            Else

                'レコード出力
                ACUDATA.setDataForFilePut()
                ' FilePut writes ACUDATA at record number ACUREC. The file was opened with record
                ' length ACUInformRecLength, so the prepared record has to fit that length.
                FilePut(wint, ACUDATA, ACUREC)

                'テーブルファイルクローズ
                FileClose(wint)
                ' Resetting the handle to 0 keeps the later "wint > 0" check from closing the same
                ' file number a second time.
                wint = 0

                errcode = WriteHEYA() '# ADD2008.02.28

                ' Flags the active document as changed after the ACU record and room data have
                ' been written.
                AppMain.GBL_Appli.GetActiveDocument.ModifiedFlag = True

                ' Read after all saving steps and used by the window handling below.
                sykei = CShort(gblAce.GBL_KEITOU.Syukei)
                ' This one result decides both how the flags below are set and which windows are
                ' closed afterward.
                waprogaitoki = typAck.gblIsPacGaichoKi(gblAce.GBL_KEITOU) '# ADD 2007.UC-WA PAC->ガイチョキ変換時

                ' In this branch GaichokiFlag is set to 1. SenteiFlag becomes 1 only when
                ' AllMinFlagCheck passes and either sykei is not 30305 or MultiFlag is 1.
                ' Otherwise SenteiFlag keeps its old value, for example with sykei 30305 and
                ' MultiFlag 0.
                If waprogaitoki = True Then '#
                    gblAce.GBL_KEITOU.GaichokiFlag = 1 '# ADD 2008.03.05

                    If ACPInpRoom.AllMinFlagCheck(gblAce.GBL_KEITOU) = True And (sykei <> 30305 Or (sykei = 30305 And gblAce.GBL_KEITOU.MultiFlag = 1)) Then

                        '#システムPAC->ガイチョキ で 室空調PACの場合は算定済みに設定しない  2006/UC-WA waprogaitoki = True と Ｗ入力PAC出力単独系 2006/08/30

                        gblAce.GBL_KEITOU.SenteiFlag = 1
                    End If
                Else '# ADD START 2007.UC-WA
                    ' Outside that branch SenteiFlag is always rewritten: it is 1 when
                    ' AllMinFlagCheck passes and 0 when it does not.
                    If ACPInpRoom.AllMinFlagCheck(gblAce.GBL_KEITOU) = True Then
                        gblAce.GBL_KEITOU.SenteiFlag = 1
                    Else '# UC-WA 部屋に要素機器が入っていない場合未算定に設定する 2008.1.28
                        gblAce.GBL_KEITOU.SenteiFlag = 0
                    End If
                    '# END 2007.UC-WA
                End If

                ' Writes the system record after the flags above are set, so the saved record
                ' carries them.
                errcode = KeitouSub.WriteKeitouInf(gblAce.GBL_KEITOU)
            End If

            If wint > 0 Then
                FileClose(wint)
            End If

            ' In SDU mode the room selection window is closed, the SDU system selection child
            ' ends, and GBL_KEITOU is restored from GBL_KEITOU_SDUP.
            If TypAcsdu.gblIsSDU = True Then '室選択アイコン表示
                frmMSelRoom.Close()
                frmMSelKeitoSDU.EndChildForm(True)      'Modal -- No Close
                gblAce.GBL_KEITOU = gblAce.GBL_KEITOU_SDUP
            Else
                ' Outside SDU mode the room window stays open only when waprogaitoki is True with
                ' sykei 30305 and MultiFlag not 1, the same case that left SenteiFlag unchanged.
                ' There the window is refreshed through SetGoAC_Button and SelRoomShow(0) instead
                ' of being closed.
                If waprogaitoki = False Then '# ADD 2007.UC-WA

                    '# UC-WA 室単位表示なし 2008.02.18
                    frmMSelRoom.Close()
                    frmMSelKeito.EndChildForm(True)

                Else

                    '#システムPAC->ガイチョキ で 室空調PACの場合は室単位表示なしにする
                    If sykei <> 30305 Or (sykei = 30305 And gblAce.GBL_KEITOU.MultiFlag = 1) Then
                        frmMSelRoom.Close()
                        frmMSelKeito.EndChildForm(True)
                    Else
                        '# UC-WA 室単位表示
                        frmMSelRoom.SetGoAC_Button()
                        Call SelRoomSub.SelRoomShow(0)
                    End If
                    '# END ADD 2007.UC-WA
                End If
            End If

            ' Every path that gets this far closes the form, which runs frmMACU_FormClosed.
            Me.Close() '終了

            Exit Sub

        End With
' On a runtime error the trace is recorded and this form and the MDI parent are enabled again. The
' form is not closed.
Syori_Err:
        AppMain.GBLDebugTrace.TraceBack()
        Me.Enabled = True
        frmACE.MDIEnabled = True
    End Sub

    ''' <summary>
    ''' Runs the one-time activation setup only while FrmActivateFlag is 0. The flag is set to 1
    ''' only at the end, so if an error happens first the flag stays 0 and a later call repeats the
    ''' setup.
    ''' </summary>
    Public Sub FormActivate()

        If FrmActivateFlag = 0 Then
            On Error GoTo Syori_Err
            With AppMain.GBLDebugTrace
                .ZZStart("frmMACU:Activate")

                Dim sts As Short
                sts = Init_AceMUnt()

                Call mDispAirCondTabByCalc() '# 状態点タブ表示制御は算定中のみにするように修正 2009.5.8

                Call SwitchDisp_U_C()

                'タブ初期値設定
                Me.tabMACU.SelectedIndex = 0

                Call Resize_Renamed()

                ' Pending paint and layout messages are handled before the tab and the page-0
                ' panel, hidden by FormLoad, are made visible.
                System.Windows.Forms.Application.DoEvents()

                Me.tabMACU.Visible = True
                Me.pnlMACU(0).Visible = True

                'OFFMODE対応 2008/01-11
                frmACE.MDIEnabled = True ' 親ウィンドーの使用を許可する

                Me.Activate()

                ' From here on spdAirCond_Change and optYonetsu_CheckedChanged act on user input.
                FrmActivateFlag = 1

            End With
            Exit Sub
Syori_Err:
            AppMain.GBLDebugTrace.TraceBack()
            Me.Enabled = True
            frmACE.MDIEnabled = True
        End If

    End Sub
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '*** ロードイベント
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Sub FormLoad()

        ' Leaves the tab hidden and the page-0 panel invisible, so FormActivate must run afterward
        ' to show them.
        On Error GoTo Syori_Err
        With AppMain.GBLDebugTrace
            .ZZStart("frmMACU:Form_Load")

            Dim GrApc() As Graphics
            Dim makeid As Short

            Call mInitCtrlArray()

            'ROOMDATAの初期化
            ROOMDATA.Initialize()
            ' All five data buffers are reset before any control below reads from them.
            ROOMZONE.Initialize()
            ACUDATA.Initialize()
            ACUD.Initialize()
            ACCD.Initialize()

            ' Resize_Renamed turns the selected tab index into a pnlMACU index through this
            ' manager, so the manager must exist before any layout pass.
            _tabPageManager = New AppUtilForDotNet.TabPageManager(tabMACU)

            FrmActivateFlag = 0 'FormActivate未処理

            frmACE.Enabled_NO_OVERWRITE()

            SenzSDrawFlag = False : SenzMDrawFlag = False

            Me.tabMACU.Visible = False

            PVT_KeitouBk = gblAce.GBL_KEITOU 'キー退避...エラー終了の復旧用

            ' GrApc has slots 0 to 11, but only slot 0 and slots 5 to 11 get a bitmap and a
            ' Graphics here.
            ReDim GrApc(11)

            makeid = 0
            ' Each bitmap has its picture box's size and is kept in PVT_bmp. Only the Graphics
            ' used to draw on it is disposed further down.
            PVT_bmp(makeid) = New Bitmap(picUNIT(makeid).Width, picUNIT(makeid).Height)

            GrApc(makeid) = Graphics.FromImage(PVT_bmp(makeid))

            For makeid = 5 To 11

                PVT_bmp(makeid) = New Bitmap(picUNIT(makeid).Width, picUNIT(makeid).Height) 'PufferBitmap
                GrApc(makeid) = Graphics.FromImage(PVT_bmp(makeid)) 'PufferGrafics
            Next

            ' One font is shared by all eight labels and is disposed after the last draw. Label 6
            ' gets the unit text without brackets.
            Dim unitFont As New System.Drawing.Font("ＭＳ Ｐゴシック", 11)
            SmartPrint_.SmartPrint("[m^3@/h]", picUNIT(0), GrApc(0), unitFont, 5)
            SmartPrint_.SmartPrint("[m^3@/h]", picUNIT(5), GrApc(5), unitFont, 5)
            SmartPrint_.SmartPrint("m^3@/h", picUNIT(6), GrApc(6), unitFont, 5)
            picUNIT(6).BringToFront()

            For makeid = 7 To 11

                SmartPrint_.SmartPrint("[m^3@/h]", picUNIT(makeid), GrApc(makeid), unitFont, 5)
                picUNIT(makeid).BringToFront()

            Next
            unitFont.Dispose()

            picUNIT(0).BorderStyle = System.Windows.Forms.BorderStyle.None

            For makeid = 5 To 11

                picUNIT(makeid).BorderStyle = System.Windows.Forms.BorderStyle.None
            Next

            ' The Graphics objects are disposed only after all the text has been drawn. Invalidate
            ' then makes each picture box repaint.
            GrApc(0).Dispose()

            picUNIT(0).Invalidate()

            For makeid = 5 To 11

                GrApc(makeid).Dispose()

                picUNIT(makeid).Invalidate()

            Next

            'HEADING表示順取得・表示
            stbHeading.Items(1).Text = gblAce.GBL_KEITOU.Kigou 'FrmHeading.PanelHeadingKey(1)
            stbHeading.Items(3).Text = gblAce.GBL_KEITOU.Meisyou 'FrmHeading.PanelHeadingKey(3)

            'タイトル表示
            Dim wstr As String
            wstr = "ユニット形空気調和機の算定"

            '空調機タイプ
            If gblAce.GBL_KEITOU.Compact = 0 Then 'Basic
                ' KindOfAC is 1 only when Compact is 0; any other value gives 2. The check box
                ' mirrors that choice.
                KindOfAC = 1 'UP NO.13
                chkType.CheckState = System.Windows.Forms.CheckState.Unchecked
            Else
                'C or H
                KindOfAC = 2 'UP NO.13
                chkType.CheckState = System.Windows.Forms.CheckState.Checked
            End If

            With cboPlanCoil
                .Items.Clear()
                .Items.Add("4")
                .Items.Add("6")
                .Items.Add("8")
            End With

            'フィルター
            With cboFilter 'UP NO.38
                .Items.Clear()
                .Items.Add("ﾌﾟﾚﾌｨﾙﾀｰ")
                .Items.Add("中性能フィルター")
                .Items.Add("高性能フィルター")
            End With

            '運転初期条件
            With cboPlanInOndo(0)
                .Items.Clear()

                ' With OndosaFlag 1 only "7" is offered and txtPlanReisuidt is disabled. Otherwise
                ' 5, 7 and 9 can be chosen.
                If gblAce.GBL_KEITOU.OndosaFlag = 1 Then '温度差あり固定 UP NO.25
                    .Items.Add("7")
                    txtPlanReisuidt.Enabled = False 'UP NO.21+
                Else    '温度差あり可変
                    .Items.Add("5")
                    .Items.Add("7")
                    .Items.Add("9")
                End If
            End With
            '冷水・温水温度差(空気SECで使用)
            With cboPlanInOndo(1)
                .Items.Clear()
                .Items.Add("45")
                .Items.Add("50")
                .Items.Add("55")
                .Items.Add("60")
                .Items.Add("65")
            End With
            '有効コントロールを設定
            Call EnabledCTL()

            'ダクトインターフェースオブジェクトの利用負荷係数設定 2001/09/25
            PVT_fsk1 = 1 / 3

            ' PVT_fsk2 is 0.33 when FuryoFlag is 1, and otherwise the exact one third held in
            ' PVT_fsk1.
            If gblAce.GBL_Bukken.FuryoFlag = 1 Then
                PVT_fsk2 = 0.33
            Else
                PVT_fsk2 = PVT_fsk1
            End If

            '常に線を引き、スパンシートを分かりやすく
            lblPlanSonsitsu.Left = txtPlanSonsitsu.Left
            lblPlanMotor.Left = txtPlanMotor.Left
            lblPlanTosyutsu.Left = txtPlanTosyutsu.Left

            '第１ページ(計画)表示
            pnlMACU(0).Visible = False
            ' Page 0 is enabled but kept hidden until FormActivate shows it. Panels 1 to 6 start
            ' disabled.
            pnlMACU(0).Enabled = True

            For makeid = 1 To 6
                pnlMACU(makeid).Enabled = False
            Next
            Me.tabMACU.SelectedIndex = 0

            'セルカーソル設定
            AppUtilForDotNet.setSPDDefaultCursor(spdAirCond_0)
            AppUtilForDotNet.setSPDDefaultCursor(spdAirCond_1)
            AppUtilForDotNet.setSPDDefaultCursor(spdSoufuu)
            AppUtilForDotNet.setSPDDefaultCursor(spdSoufuuKei)
            AppUtilForDotNet.setSPDDefaultCursor(spdTitle)

            '入力可能範囲制御
            AppUtilForDotNet.setSPDInputMap(spdAirCond_0) 'spd 011 12/04 UC-WA
            AppUtilForDotNet.setSPDInputMap(spdAirCond_1)
            AppUtilForDotNet.setSPDInputMap(spdSoufuu)
            AppUtilForDotNet.setSPDInputMapLR(spdAirCond_0) 'spd 011 12/04 UC-WA
            AppUtilForDotNet.setSPDInputMapLR(spdAirCond_1)
            ' The LR input map is skipped for spdSoufuu when Syukei is 20103 or gblIsPacGaichoKi
            ' is True. The two air-condition sheets always get it.
            If gblAce.GBL_KEITOU.Syukei <> 20103 And Not typAck.gblIsPacGaichoKi(gblAce.GBL_KEITOU) Then
                AppUtilForDotNet.setSPDInputMapLR(spdSoufuu)
            End If

            '状態点-エンタルピー画面クラスバッファコピー
            Call Ental.BufCopy(EntalBuf)

            ' chkType can be changed only when OndosaFlag is 0. So with OndosaFlag 1 both the type
            ' box and the temperature choices are fixed.
            If gblAce.GBL_KEITOU.OndosaFlag = 0 Then
                chkType.Enabled = True
            Else
                chkType.Enabled = False
            End If

            AppUtilForDotNet.spdInitFor5_0J(Me, Me.Name)

            '保持しているセル範囲をクリア
            Me.spdAirCond_0.RetainSelectionBlock = False
            Me.spdAirCond_1.RetainSelectionBlock = False
            Me.spdSoufuu.RetainSelectionBlock = False

            ' txtRHc can be edited only when NaibufukaKoryo is not 1.
            If gblAce.GBL_KEITOU.NaibufukaKoryo = 1 Then
                Me.txtRHc.Enabled = False
            Else
                Me.txtRHc.Enabled = True
            End If

            Exit Sub

        End With
Syori_Err:
        AppMain.GBLDebugTrace.TraceBack()
        Me.Enabled = True
        frmACE.MDIEnabled = True
    End Sub
    ''' <summary>
    ''' The static GaiSizingFlag holds 99 while a layout pass runs. Resize events raised by the
    ''' SetBounds calls inside it therefore return at once. When the form is minimized nothing is
    ''' moved and only the flag is reset.
    ''' </summary>
    Public Sub Resize_Renamed()
        Dim woH, wow As Integer
        Dim toH, tow As Integer
        Dim opp, chx As Integer
        Dim chh As Integer
        Dim plw, plh As Integer 'PnlMACU

        Dim tabIndex As Short
        Static GaiSizingFlag As Short

        If IsInitializing Then
            Exit Sub
        End If

        ' tabIndex is the logical page that belongs to the selected tab. It picks the panel that
        ' is hidden and reshown, and it decides whether the chart is redrawn.
        tabIndex = _tabPageManager.getTabIndex(Me.tabMACU.SelectedIndex)

        '================================================================================
        '       Ｆｒｏｍサイズ調整
        '================================================================================

        ' リサイズ中のイベントをキャンセル
        If GaiSizingFlag = 99 Then
            Exit Sub
        Else
            GaiSizingFlag = 99
        End If

        ' 最小化されている場合はサイズを変更しない
        If Not (Me.WindowState = System.Windows.Forms.FormWindowState.Minimized) Then

            ' MDI親に合わせてForm自体のサイズを設定する
            Me.SetBounds(0, 0, frmACE.GetMdiClient.ClientRectangle.Width, frmACE.GetMdiClient.ClientRectangle.Height)

            ' 自フォームから正しいサイズを得る
            woH = Me.ClientRectangle.Width
            toH = Me.ClientRectangle.Height

            ' 最小サイズより小さくならないよう調整
            If (woH < 587 * DPIUtil.GBL_DPIFactorX) Then woH = 587 * DPIUtil.GBL_DPIFactorX
            If (toH < 352 * DPIUtil.GBL_DPIFactorY) Then toH = 352 * DPIUtil.GBL_DPIFactorY

            '隠しパネルの再表示落ちを防ぐ
            Me.pnlMACU(tabIndex).Visible = False

            tow = tabMACU.Top '上端は固定
            ' chh is the tab height: client height, minus the tab top, minus the OK button height,
            ' minus an 8-pixel gap.
            chh = toH - tow - cmdOK.Height - (8 * DPIUtil.GBL_DPIFactorY)

            ' wow centres the tab horizontally and is clamped to 0 when the client is narrower
            ' than the tab.
            wow = (woH - tabMACU.Width) / 2
            If (wow < 0) Then wow = 0

            chx = pnlMACU(6).Left
            opp = pnlMACU(6).Top

            plw = pnlMACU(6).Width
            plh = chh - opp - (4 * DPIUtil.GBL_DPIFactorY)

            '空気線図がでかくなりすぎるときの対策
            If (plh > CInt(plw * 380) / 645 + (24 * DPIUtil.GBL_DPIFactorY)) Then
                plh = CInt(plw * 380 / 645 + (24 * DPIUtil.GBL_DPIFactorY))
                chh = plh + opp + (4 * DPIUtil.GBL_DPIFactorY)
            End If

            pnlMACU(6).SetBounds(chx, opp, plw, plh)


            '# ADD START 2009.04.27 21:00 追加機器の影響でパネルの位置を元に戻す
            opp = Panel1.Top
            plh = plh - opp
            Panel1.SetBounds(0, opp, plw, plh)
            '# ADD END 2009.04.27 21:00

            Me.tabMACU.SetBounds(wow, tow, tabMACU.Width, chh)

            ' Page 3's panel ends 38 scaled pixels above the tab's bottom, and cptFuuRyouHi sits
            ' on that panel's bottom edge.
            toH = chh - (38 * DPIUtil.GBL_DPIFactorY)
            pnlMACU(3).Height = toH
            cptFuuRyouHi.Top = toH - cptFuuRyouHi.Height

            RemoveVentTable() '# ADD 2009.4.20 追加通風時負荷の集計表画面にも影響を与えてしまう

            pnlMACU(tabIndex).Visible = True

            ' tow now marks the tab's bottom. Cancel is right-aligned with the tab 4 pixels below
            ' it, OK sits 8 pixels to the left of Cancel, and the error label starts 8 pixels in
            ' from the tab's left edge.
            tow = tow + chh

            Me.cmdCANCEL.SetBounds(CInt(wow + tabMACU.Width) - CInt(cmdCANCEL.Width), CInt(tow + (4 * DPIUtil.GBL_DPIFactorY)), 0, 0, System.Windows.Forms.BoundsSpecified.Location)
            Me.cmdOK.SetBounds(CInt(cmdCANCEL.Left - (8 * DPIUtil.GBL_DPIFactorX) - cmdOK.Width), CInt(tow + (4 * DPIUtil.GBL_DPIFactorY)), 0, 0, System.Windows.Forms.BoundsSpecified.Location)

            Me.lblErrMessage.SetBounds(CInt(wow + (8 * DPIUtil.GBL_DPIFactorX)), CInt(tow + (4 * DPIUtil.GBL_DPIFactorY)), 0, 0, System.Windows.Forms.BoundsSpecified.Location)


            ' The chart is redrawn only when page 6 is showing, because its panel size may just
            ' have changed.
            If tabIndex = 6 Then
                Draw空気線図(Me)
            End If

        End If

        ' The flag is cleared on every path that passed the guard, including the minimized case.
        GaiSizingFlag = 0

    End Sub
    ''' <summary>
    ''' Dir returns an empty string when no senz*.bmp file exists, so Kill runs only when there is
    ''' something to delete.
    ''' </summary>
    Private Sub frmMACU_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        With AppMain.GBLDebugTrace
            .ZZStart("frmMACU:Form_Unload")

            If Dir(gblAce.GBL_TMPD & "senz*.bmp") <> "" Then Kill(gblAce.GBL_TMPD & "senz*.bmp")
            frmMSenzu.Close()
            frmMSenzu = Nothing
            frmACE.Enabled_NO_OVERWRITE()

        End With
    End Sub

    ''' <summary>
    ''' The option buttons are told apart by GetCtrlIndex, and only the button becoming checked
    ''' acts. The static FormHBk keeps FormH from before index 1 was chosen, so index 0 can restore
    ''' it. Before activation the form is only disabled and enabled again.
    ''' </summary>
    Private Sub optYonetsu_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Static FormHBk As Short

        If eventSender.Checked Then
            Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(eventSender)
            Me.Enabled = False

            If FrmActivateFlag = 1 Then
                On Error GoTo Syori_Err
                With AppMain.GBLDebugTrace
                    .ZZStart("frmMACU:optYonetsu_Click")

                    '標準運転+温度差別計算成立

                    If Index = 0 Then
                        ' Index 0 restores the saved form code, clears the temperature and
                        ' heating-efficiency entries, sets KouritsuH to 0, and recalculates and
                        ' redraws the heating column.
                        ACUDATA.AirPicture.FormH = FormHBk
                        AcuForm(2) = ACUDATA.AirPicture.FormH
                        txtYonetsu.Text = ""
                        txtYonetsu.Enabled = False
                        lblYonetsu(0).Enabled = False
                        lblYonetsu(1).Enabled = False
                        txtKouritsu(1).Text = ""
                        ACUDATA.Ventirate.KouritsuH = 0

                        Call recalcACU()

                        CalAirCond(ACUDATA, AirCond, AcuForm, EXV)
                        Call DispTab1(Me, AirCond, AcuForm, 2)

                        lblBasic(5).Visible = True
                        txtKouritsu(1).Visible = True
                        lblBasic(7).Visible = True
                    Else
                        ' Index 1 shows AirCond(10,2).t with one decimal, sets KouritsuH to -1,
                        ' and forces the thousands digit of FormH to 2. For example, 10345 becomes
                        ' 2345.
                        FormHBk = ACUDATA.AirPicture.FormH
                        txtYonetsu.Text = Strf_.strform(AirCond(10, 2).t, 5, 1)
                        txtYonetsu.Enabled = True
                        lblYonetsu(0).Enabled = True
                        lblYonetsu(1).Enabled = True
                        ACUDATA.Ventirate.KouritsuH = -1

                        ACUDATA.AirPicture.FormH = 2000 + ACUDATA.AirPicture.FormH Mod 1000
                        AcuForm(2) = ACUDATA.AirPicture.FormH
                        ' The heating outdoor point is reset from the plan's outdoor dry bulb, X
                        ' and h, and copied into AirH(1) before InpYonetsu runs.
                        AirCond(2, 2).t = Gbl_OND.Gbl_Mech_PlanCondMan.woDB
                        AirCond(2, 2).X = Gbl_OND.Gbl_Mech_PlanCondMan.woX
                        AirCond(2, 2).h = Gbl_OND.Gbl_Mech_PlanCondMan.woH
                        ACUDATA.AirPicture.AirH(1).t = AirCond(2, 2).t
                        ACUDATA.AirPicture.AirH(1).h = AirCond(2, 2).h
                        ACUDATA.AirPicture.AirH(1).X = AirCond(2, 2).X
                        txtKouritsu(1).Text = ""
                        Call InpYonetsu()
                        lblBasic(5).Visible = False
                        txtKouritsu(1).Visible = False
                        lblBasic(7).Visible = False
                    End If

                End With
            End If
            Me.Enabled = True

            Exit Sub
Syori_Err:
            AppMain.GBLDebugTrace.TraceBack()
            Me.Enabled = True
            frmACE.MDIEnabled = True
        End If
    End Sub

    ''' <summary>
    ''' Serves both sheets. Index from the sheet name gives i = 1 for cooling and 2 for heating,
    ''' which selects the AirCond column and the AirC or AirH record. Columns 2 and 5 (1-based) are
    ''' dry bulb and X. Edits are ignored before activation.
    ''' </summary>
    Private Sub spdAirCond_Change(ByVal EventSender As System.Object, ByVal eventArgs As FarPoint.Win.Spread.ChangeEventArgs) Handles spdAirCond_0.Change, spdAirCond_1.Change
        Dim w_X, w_Y As Integer

        w_X = eventArgs.Column + 1
        w_Y = eventArgs.Row + 1

        Dim Index As Short = AppUtilForDotNet.GetObjectIndex(EventSender.Name)

        On Error GoTo Syori_Err
        With AppMain.GBLDebugTrace
            .ZZStart("frmMACU:spdAirCond_Change")

            If FrmActivateFlag = 0 Then Exit Sub

            Dim i As Short = Index + 1
            Dim w_msg As String
            Dim w_Dbl As Double
            Dim w_Sng As Single
            Dim Hndl As Single
            Dim w_Err As Boolean

            w_Err = False
            ' Non-numeric text makes CDbl raise an error, which jumps to Syori_Err.
            Dim Work As String = Strf_.ChgVal(EventSender.ActiveSheet.Cells(w_Y - 1, w_X - 1).Text)
            w_Dbl = CDbl(Work)

            '##入力された値のセットと再計算
            Select Case w_X
                Case 2 '温度入力

                    w_Dbl = Round.DROUND(w_Dbl, 10)

                    ' The rounded dry bulb must lie between -30 and 50 °C.
                    If w_Dbl < -30 Or w_Dbl > 50 Then
                        Beep()
                        w_msg = "乾球温度の入力範囲は -30 ～ 50 ℃"
                        lblErrMessage.Text = w_msg
                        w_Err = True
                        Exit Select
                    End If

                    'XのMAX値をつくる
                    w_Sng = CSng(w_Dbl)
                    ' Hndl receives the X limit at the new temperature. If the current X is above
                    ' it, the point would pass RH 100%, so the temperature is rejected.
                    Aircd.CalDBXs(w_Sng, Hndl)

                    If (AirCond(2, i).X > Hndl) Then
                        Beep()
                        w_msg = "外気状態点がＲＨ１００％を超えてはいけません。"
                        lblErrMessage.Text = w_msg
                        w_Err = True
                        Exit Select
                    End If

                    ' The temperature is stored only after both checks pass, and h is recomputed
                    ' from t and X.
                    AirCond(2, i).t = w_Dbl
                    Aircd.CalENTAL(AirCond(2, i).t, AirCond(2, i).X, AirCond(2, i).h)
                    lblErrMessage.Text = ""

                Case 5 '湿度入力

                    ' X is clamped to the range 0 to 0.1 without any message, so 0.15 becomes 0.1.
                    ' It is then checked against the limit at the stored temperature.
                    If w_Dbl < 0 Then w_Dbl = 0
                    w_Dbl = Round.DROUND(w_Dbl, 10000)
                    If w_Dbl > 0.1 Then w_Dbl = 0.1

                    w_Sng = AirCond(2, i).t
                    Aircd.CalDBXs(w_Sng, Hndl)

                    If w_Dbl > Hndl Then
                        Beep()
                        w_msg = "外気状態点がＲＨ１００％を超えてはいけません。"
                        lblErrMessage.Text = w_msg
                        w_Err = True
                        Exit Select
                    End If

                    AirCond(2, i).X = w_Dbl
                    Aircd.CalENTAL(AirCond(2, i).t, AirCond(2, i).X, AirCond(2, i).h)
                    lblErrMessage.Text = ""
            End Select

            ' The ten-thousands digit of the form code is forced to 1 and the lower four digits
            ' are kept, so 2345 becomes 12345. The accepted point is copied into AirC(1) or
            ' AirH(1).
            If w_Err = False Then
                If i = 1 Then
                    ACUDATA.AirPicture.FormC = 10000 + ACUDATA.AirPicture.FormC Mod 10000
                    AcuForm(1) = ACUDATA.AirPicture.FormC
                    ACUDATA.AirPicture.AirC(1).t = AirCond(2, 1).t
                    ACUDATA.AirPicture.AirC(1).h = AirCond(2, 1).h
                    ACUDATA.AirPicture.AirC(1).X = AirCond(2, 1).X
                Else
                    ACUDATA.AirPicture.FormH = 10000 + ACUDATA.AirPicture.FormH Mod 10000
                    AcuForm(2) = ACUDATA.AirPicture.FormH
                    ACUDATA.AirPicture.AirH(1).t = AirCond(2, 2).t '外気乾球温度
                    ACUDATA.AirPicture.AirH(1).h = AirCond(2, 2).h
                    ACUDATA.AirPicture.AirH(1).X = AirCond(2, 2).X
                End If

                ACUDATA.Machine.Kataban0 = "++"

                Call recalcACU()

                CalAirCond(ACUDATA, AirCond, AcuForm, EXV)
                Call DispTab1(Me, AirCond, AcuForm, i)

                '温度再計算
                If (optYonetsu(1).Checked = True) Then
                    w_Dbl = CDbl(txtYonetsu.Text) 'w_Dblは暖房最大能力の入力セル送風機供給温度 <-> AirCond(zStatePoint_HOT).tはラインおの送風機流入温度
                    If (w_Dbl < AirCond(2, 2).t) Then
                        w_Dbl = AirCond(2, 2).t
                        txtYonetsu.Text = Strf_.Strf(w_Dbl, 5, 1)
                        txtYonetsu_Leave(txtYonetsu, New System.EventArgs()) '温度が変わるとラインcのDBXHを再計算する必要がある
                    End If
                End If

            Else
                ' A rejected entry puts back the stored values: 0-based column 1 gets t with one
                ' decimal and column 4 gets X with four decimals.
                w_Dbl = AirCond(2, i).t
                EventSender.ActiveSheet.Cells(w_Y - 1, 1).Text = Strf_.Strf(w_Dbl, 5, 1)
                w_Dbl = AirCond(2, i).X
                EventSender.ActiveSheet.Cells(w_Y - 1, 4).Text = Strf_.Strf(w_Dbl, 6, 4)
            End If

            Exit Sub
        End With
Syori_Err:
        AppMain.GBLDebugTrace.TraceBack()
        Me.Enabled = True
        frmACE.MDIEnabled = True
    End Sub

    ''' <summary>
    ''' After an edit ends, spd_CRPress runs on the sheet. The IME is then switched off unless the
    ''' first column is active.
    ''' </summary>
    Private Sub spdAirCond_EditModeOff(ByVal sender As Object, ByVal eventArgs As System.EventArgs) Handles spdAirCond_0.EditModeOff, spdAirCond_1.EditModeOff
        Dim spd As FarPoint.Win.Spread.FpSpread

        spd = sender
        spdSub.spd_CRPress(spd)

        sender = spd

        spd = sender

        If spd.ActiveSheet.ActiveColumnIndex <> 0 Then
            spd.ImeMode = System.Windows.Forms.ImeMode.Off
        End If

    End Sub

    ''' <summary>
    ''' When editing starts in any column other than the first, the editor's IME is switched off.
    ''' </summary>
    Private Sub spdAirCond_EditModeOn(ByVal sender As Object, ByVal e As System.EventArgs) Handles spdAirCond_0.EditModeOn, spdAirCond_1.EditModeOn
        Dim spd As FarPoint.Win.Spread.FpSpread

        spd = sender

        If spd.ActiveSheet.ActiveColumnIndex <> 0 Then
            spd.EditingControl.ImeMode = System.Windows.Forms.ImeMode.Off
        End If

    End Sub

End Class
