' Lays out and drives the room-selection form for one air-conditioning system (GBL_KEITOU).
' Resize_Renamed fits the form to the MDI client, centres Picture1, docks Panel1 at the bottom and
' sizes spdMRoom to a whole number of rows. SetGoAC_Button sets the compute buttons, their popup
' items and cmdCLOSE from PVT_Itype and the count of selected rooms. cmdGoAC_Click first runs
' mblCheckZoneSentei, which relies on AllMinFlagCheck_Unit reading each selected room's records,
' then hides this form and opens the next one. cmdTorikesi_Click calls KeitouCancelRoom to rewrite
' the .ROM and .ZON work-file records and reset the system. It then sets PVT_ThisRenewFlag, so
' cmdCLOSE_Click writes the system information on close.
Imports VB = Microsoft.VisualBasic
Partial Friend Class frmMSelRoom
    Inherits System.Windows.Forms.Form
	'***********************************************************
	'　負荷計算　系統選択　フォーム
	'                                      Module Name : FRMSROOM
	'                                      Progeａｍ Name : 負荷計算
	'***********************************************************

    '    更新があったかどうか (処理不要ならば0、更新があったら1)

    '// 画面のリサイズ
    Public Sub Resize_Renamed()
        Dim i As Integer
        Dim ViewWidth As Integer
        Dim ViewHeight As Integer
        Dim ReSizeH As Integer

        ' Layout is skipped entirely while IsInitializing is set, and cmdCLOSE is not made visible
        ' on that path either.
        If Me.IsInitializing Then
            Exit Sub
        End If

        ' When minimized, no sizing is done and only the cmdCLOSE visibility at the end runs.
        If Me.WindowState <> System.Windows.Forms.FormWindowState.Minimized Then
            Call Me.SetBounds(0, 0, frmACE.GetMdiClient.ClientRectangle.Width, frmACE.GetMdiClient.ClientRectangle.Height)

            ViewWidth = Me.ClientRectangle.Width
            ' The minimum width is 594 logical pixels scaled by the DPI factor, e.g. a factor of
            ' 1.5 gives 891.
            If ViewWidth < (594 * DPIUtil.GBL_DPIFactorX) Then
                ViewWidth = CInt((594 * DPIUtil.GBL_DPIFactorX))
            End If

            ViewHeight = Me.ClientRectangle.Height
            ' The minimum height is 357 scaled the same way, so a small MDI client makes the
            ' controls overflow the form rather than shrink.
            If ViewHeight < (357 * DPIUtil.GBL_DPIFactorY) Then
                ViewHeight = CInt((357 * DPIUtil.GBL_DPIFactorY))
            End If
            Dim pnl_w As Integer '// パネルリサイズ用
            Dim p_w As Integer '// パネルリサイズ用
            pnl_w = ViewWidth '// パネルの幅

            '// パネル
            i = Me.Picture1.Top
            ' Picture1 keeps its own width and is only moved horizontally and stretched
            ' vertically.
            p_w = Me.Picture1.Width  '// パネルの幅記憶
            If Me.Panel1.Visible Then
                ' Panel1 sits on the bottom edge; e.g. ViewHeight 600, Panel1 height 50, Picture1
                ' top 40 gives Panel1.Top 550 and a Picture1 height of 600-40-50 = 510.
                Me.Panel1.Top = ViewHeight - Me.Panel1.Height  '// 一番したに移動
                ViewHeight = ViewHeight - i - (ViewHeight - Me.Panel1.Top + 0)
            Else
                ViewHeight = ViewHeight - i
            End If

            ' Centres Picture1, e.g. view width 1000 and Picture1 width 800 give a left of 100; a
            ' Picture1 wider than the view is clamped to left 0.
            pnl_w = CInt((pnl_w - p_w) / 2)
            If (pnl_w < 0) Then pnl_w = 0

            Call Me.Picture1.SetBounds(pnl_w, i, p_w, ViewHeight)

            '// スプレッド
            i = Me.spdMRoom.Top
            p_w = Me.spdMRoom.Width  '// パネルの幅記憶
            pnl_w = Me.spdMRoom.Left
            If Me.Panel1.Visible Then
                ViewHeight = ViewHeight - i - System.Windows.Forms.SystemInformation.HorizontalScrollBarHeight - (ViewHeight - Me.Panel1.Top + 0)
                ' Panel1 is centred horizontally under Picture1 using Picture1's new left.
                Me.Panel1.Left = CInt(Me.Picture1.Left + (Me.Picture1.Width - Me.Panel1.Width) / 2)
            Else
                ViewHeight = ViewHeight - i - System.Windows.Forms.SystemInformation.HorizontalScrollBarHeight
            End If

            ' Counts how many whole rows fit, e.g. 403 pixels with 20-pixel rows at factor 1.0
            ' gives 20 rows, and ViewHeight is snapped down to 400.
            ReSizeH = CInt(VB.Int(ViewHeight / (spdMRoom_Sheet1.Rows.Default.Height * DPIUtil.GBL_DPIFactorY)))
            ViewHeight = CInt(ReSizeH * (spdMRoom_Sheet1.Rows.Default.Height * DPIUtil.GBL_DPIFactorY))
            ' With fewer rows than fit, the height covers just the existing rows plus a 5-pixel
            ' margin, e.g. 8 rows of 20 give (160+5) = 165 at factor 1.0.
            If spdMRoom_Sheet1.RowCount < ReSizeH Then
                ReSizeH = spdMRoom_Sheet1.RowCount
                ViewHeight = ((ReSizeH * spdMRoom_Sheet1.Rows.Default.Height + 5.0F) * DPIUtil.GBL_DPIFactorY)
            End If

            ' Pulls the viewport back when it would run past the last row, e.g. 30 rows, 20
            ' visible and top row 15 set the top row to 10; when all rows fit, the top row becomes
            ' 0.
            If (ReSizeH + spdMRoom.GetViewportTopRow(0)) > spdMRoom_Sheet1.RowCount Then
                spdMRoom.SetViewportTopRow(0, spdMRoom_Sheet1.RowCount - ReSizeH)
            End If

            Call TabResize.gResizeSpreadV(Me.spdMRoom, ViewHeight)
        End If
        cmdCLOSE.Visible = True
    End Sub

    ''' <summary>
    ''' Refreshes the compute buttons for the current selection; it is called again after a room is
    ''' cancelled so the state follows the reduced count.
    ''' </summary>
    Public Sub SetGoAC_Button()

        Dim ACPSelCnt As Short
        ' GetSelRoomCond fills ACPSelCnt by reference; zero selected rooms disables the compute
        ' button and its popup item in every visible case.
        Call GetSelRoomCond(ACPSelCnt)

        ' cmdCLOSE is only ever enabled here, never disabled; a PVT_Itype value not listed leaves
        ' every control unchanged.
        Select Case PVT_Itype
            Case PROGRID_ONLY  ' 負荷のみ
                ' Load-only mode hides both the compute button and its popup counterpart and
                ' always allows closing.
                With Me.cmdGoAC
                    .Visible = False
                    '// END したとき更新は必ずある
                    Me.cmdCLOSE.Enabled = True
                End With
                With PopupMSelRoom_Edit0
                    .Visible = False
                End With

            Case PROGRID_RFCU    ' ファンコイルの場合

                With Me.cmdGoAC
                    .Text = "空調機の算定"
                    .Visible = True
                End With
                With PopupMSelRoom_Edit0
                    .Visible = True
                    .Text = "空調機の算定"
                End With

                If ACPSelCnt = 0 Then
                    With Me.cmdGoAC
                        .Enabled = False
                    End With
                    Me.cmdCLOSE.Enabled = True
                    PopupMSelRoom_Edit0.Enabled = False
                Else
                    With Me.cmdGoAC
                        .Enabled = True
                    End With
                    PopupMSelRoom_Edit0.Enabled = True
                    If (PVT_ThisRenewFlag = 0) Then
                        '// 戻ったときは必ず更新がある
                        Me.cmdCLOSE.Enabled = True
                    Else
                        ' 更新なし
                    End If
                End If
                ' In SDU mode a False result from gblGetSDUSantei disables computing even when
                ' rooms are selected.
                If gblIsSDU Then
                    If frmMSelKeitoSDU.gblGetSDUSantei() = False Then
                        Me.cmdGoAC.Enabled = False
                        Me.PopupMSelRoom_Edit0.Enabled = False
                    End If
                End If

            ' Type 3 repeats the PROGRID_RFCU handling without the SDU check.
            Case 3

                With Me.cmdGoAC
                    .Text = "空調機の算定"
                    .Visible = True
                End With
                With PopupMSelRoom_Edit0
                    .Visible = True
                    .Text = "空調機の算定"
                End With
                If ACPSelCnt = 0 Then
                    With Me.cmdGoAC
                        .Enabled = False
                    End With
                    Me.cmdCLOSE.Enabled = True
                    PopupMSelRoom_Edit0.Enabled = False
                Else
                    With Me.cmdGoAC
                        .Enabled = True
                    End With
                    PopupMSelRoom_Edit0.Enabled = True
                    If (PVT_ThisRenewFlag = 0) Then
                        '// 戻ったときは必ず更新がある
                        Me.cmdCLOSE.Enabled = True
                    Else
                        ' 更新なし
                    End If
                End If

            ' PROMPPACP hides cmdGoAC; cmdGaichoki and PopupMSelRoom_Edit3 take its place and
            ' follow the selected-room count.
            Case PROMPPACP

                With Me.cmdGoAC
                    .Visible = False
                    Me.cmdCLOSE.Enabled = True
                End With

                If ACPSelCnt = 0 Then
                    With Me.cmdGaichoki
                        .Enabled = False
                    End With
                    PopupMSelRoom_Edit3.Enabled = False
                Else
                    With Me.cmdGaichoki
                        .Enabled = True
                    End With
                    PopupMSelRoom_Edit3.Enabled = True
                    If typAck.gblIsPacGaichoKi(GBL_KEITOU) Then
                        ' 外調機(未設定) 未選択系統は終了許可
                        If (PVT_ThisRenewFlag = 0) Then
                            '// 戻ったときは必ず更新がある
                            Me.cmdCLOSE.Enabled = True
                        Else
                            ' 更新なし
                        End If
                    End If

                End If

                '// 98.11
                With PopupMSelRoom_Edit0
                    .Visible = False
                End With

            ' PROGMPACP shows cmdGoAC labelled for the outdoor unit and enables or disables
            ' cmdGaichoki together with it.
            Case PROGMPACP
                With Me.cmdGoAC
                    .Text = "屋外機の算定"
                    .Visible = True
                End With
                With PopupMSelRoom_Edit0
                    .Visible = True
                    .Text = "屋外機の算定"
                End With

                If ACPSelCnt = 0 Then
                    With Me.cmdGoAC
                        .Enabled = False
                    End With
                    Me.cmdCLOSE.Enabled = True
                    PopupMSelRoom_Edit0.Enabled = False
                    Me.cmdGaichoki.Enabled = False
                    Me.PopupMSelRoom_Edit3.Enabled = False
                Else
                    With Me.cmdGoAC
                        .Enabled = True
                    End With
                    PopupMSelRoom_Edit0.Enabled = True
                    Me.cmdGaichoki.Enabled = True
                    Me.PopupMSelRoom_Edit3.Enabled = True

                    ' For a floor-standing multi-PAC unit, a SenteiFlagGU of 0 keeps computing
                    ' disabled even with rooms selected.
                    If typAck.gblIsMPacGUnitK(GBL_KEITOU) Then
                        ' マルチＰＡＣの床置型ユニットの場合
                        If gblAce.GBL_KEITOU.SenteiFlagGU = 0 Then
                            Me.cmdGoAC.Enabled = False
                            Me.PopupMSelRoom_Edit0.Enabled = False
                        End If

                    End If
                    If (PVT_ThisRenewFlag = 0) Then
                        '// 戻ったときは必ず更新がある
                        Me.cmdCLOSE.Enabled = True
                    Else
                        ' 更新なし
                    End If
                End If


            ' Type 6 is handled the same way as type 3.
            Case 6
                With Me.cmdGoAC
                    .Text = "空調機の算定"
                    .Visible = True

                End With
                With PopupMSelRoom_Edit0
                    .Visible = True
                    .Text = "空調機の算定"
                End With

                If ACPSelCnt = 0 Then
                    With Me.cmdGoAC
                        .Enabled = False
                    End With
                    Me.cmdCLOSE.Enabled = True
                    PopupMSelRoom_Edit0.Enabled = False
                Else
                    With Me.cmdGoAC
                        .Enabled = True
                    End With
                    PopupMSelRoom_Edit0.Enabled = True
                    If (PVT_ThisRenewFlag = 0) Then
                        '// 戻ったときは必ず更新がある
                        Me.cmdCLOSE.Enabled = True
                    Else
                        ' 更新なし
                    End If
                End If

        End Select

    End Sub

    Private Sub cmdCLOSE_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCLOSE.Click
        On Error GoTo ErrorHandler

        Call GBLDebugTrace.ZZStart("frmMSelRoom:cmdCLOSE_Click")

        ' Integer division clears the last decimal digit of GBL_CHAINFLAG, e.g. 1234 becomes 1230.
        GBL_CHAINFLAG = (GBL_CHAINFLAG \ 10) * 10

        If PVT_Itype = PROGRID_ONLY Then
            '// 負荷のみのとき。系統がなければ系統作成
            '// 系統の有無確認
            If AllMinFlagCheck(GBL_KEITOU) And GBL_KEITOU.RoomNum > 0 Then
                GBL_KEITOU.SenteiFlag = 1
            End If
        End If

        If (PVT_Itype = PROMPPACP) Then
            ' マルチPAC 空調機 がある場合定格か再熱かを判定
            If GBL_KEITOU.Syukei = 30202 Then
                GBL_KEITOU.KeisanKubun = 2
            Else
                GBL_KEITOU.KeisanKubun = AceSanteiDspSub.giGetPacCalc(GBL_KEITOU)
            End If
        End If


        ' The system record is written only when a change was made in this form, e.g. after a room
        ' cancellation.
        If PVT_ThisRenewFlag = 1 Then
            ' 更新があったので書き込み
            Call WriteKeitouInf(GBL_KEITOU)
        End If
        ' In SDU mode the child form is ended through frmMSelKeitoSDU and GBL_KEITOU is then
        ' replaced by GBL_KEITOU_SDUP, after the write above.
        If gblIsSDU Then
            Call frmMSelKeitoSDU.EndChildForm(False)
            GBL_KEITOU = GBL_KEITOU_SDUP
        Else
            Call frmMSelKeito.EndChildForm(False)
        End If


        Me.Close()

        Exit Sub

' Errors are only traced, so the form stays open when any step above fails.
ErrorHandler: 
        GBLDebugTrace.TraceBack()

    End Sub


    Private Sub cmdGoAC_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdGoAC.Click
        Dim sts As Short
        Dim pnt As Long
        Dim cnt As Short
        Dim pblnFirstWrite As Boolean
        Dim pls_pl As Short


        On Error GoTo ErrorHandler

        Call GBLDebugTrace.ZZStart("frmMSelRoom:cmdGoAC_Click")

        '// ゾーン、風量選定試行。
        If Not mblCheckZoneSentei() Then Exit Sub


        If GBL_KEITOU.Syukei = 20103 And PVT_ThisRenewFlag = 1 Then
            ' 普通はあり得ない

        End If


        ' Reached only when mblCheckZoneSentei returned True; the form is hidden, not closed,
        ' before the next form is loaded and shown.
        Me.Hide()

        ' PROGRID_RFCU and type 6 open frmMDCU or frmMACU depending on gblIsDCU; type 3 calls
        ' AceMPac; PROGMPACP opens frmMACPMOut.
        Select Case PVT_Itype
            Case PROGRID_RFCU, 6
                If gblIsDCU Then
                    frmMDCU.FormLoad()
                    frmMDCU.Show()
                    frmMDCU.FormActivate()
                Else
                    frmMACU.FormLoad()
                    frmMACU.Show()
                    frmMACU.FormActivate()
                End If

            Case 3
                sts = AceMPac()

            Case PROGMPACP
                frmMACPMOut.FormLoad()
                frmMACPMOut.Show()
                frmMACPMOut.FormActivate()

        End Select

        Exit Sub

ErrorHandler: 
        GBLDebugTrace.TraceBack()

    End Sub
    '***********************************************************
    '　処理名　：ゾーン風量選定の仮済チェック
    '　機能　　：
    '***********************************************************
    Private Function mblCheckZoneSentei() As Boolean
        ' Returns True when no selected room still has a zone waiting for selection; otherwise
        ' shows a message naming the first such room and returns False. The error handler also
        ' returns False, as the function's result is never set on that path.
        On Error GoTo ErrorHandler
        Dim Flag As Boolean
        Dim sErrMsg As String
        Dim sReason As String

        Dim pcKai As String
        Dim pcKigou As String
        Dim pcMeisyou As String
        Dim piHouiCnt As Short

        Flag = False

        Call GBLDebugTrace.ZZStart("mblCheckZoneSentei")

        '// 各室の負荷が変更になっていないか。また、選択されている各室の範囲内に決定されているか。
        Flag = AllMinFlagCheck_Unit(GBL_KEITOU, pcKai, pcKigou, pcMeisyou, piHouiCnt)

        '2000/03/23　ACPの形式が13の場合は下記のチェックを行わない
        If GBL_KEITOU.Syukei \ 10000 = 3 And GBL_KEITOU.Syukei \ 100 Mod 100 = 1 Then
            ' Syukei is split by digit groups, e.g. 30105 gives 30105 \ 10000 = 3 and (30105 \
            ' 100) Mod 100 = 1, so that system bypasses the check.
            Flag = True
        End If

        ' The room line uses %01, %02 and %03 placeholders, filled with the floor, room symbol and
        ' room name returned by AllMinFlagCheck_Unit.
        If Flag = False Then
            ' 部屋
            sErrMsg = "階「%01」 室記号「%02」 室名称「%03」"

            ' The reason text is chosen by the leading digit of Syukei. Under 2, a piHouiCnt of
            ' exactly 1 reports a changed load and any other count reports a missing FCU. Under 3,
            ' last two digits of 5 select the indoor-unit text. Other leading digits leave sReason
            ' empty, so only the room line is shown.
            Select Case GBL_KEITOU.Syukei \ 10000
                Case 2
                    If piHouiCnt = 1 Then
                        sReason = _
                        "所属する部屋の熱負荷が変更になっています。" & vbNewLine & _
                        "先に【所属室】ボタンをクリックして各室の負荷を確認して【OK】ボタンをクリックして下さい。"
                    Else

                        sReason = _
                        "FCUが選定されていません。" & vbNewLine & _
                        "先に【所属室】ボタンをクリックしてFCUを確定して【OK】ボタンをクリックして下さい。"
                    End If
                Case 3
                    If GBL_KEITOU.Syukei Mod 100 = 5 Then
                        sReason = _
                        "屋内機の設計仕様が確定していません。" & vbNewLine & _
                        "先に【所属室】ボタンをクリックして負荷修正画面を開き、" & vbNewLine & _
                        "「空調機詳細」タブの【詳細設定】ボタンで屋内機の設計仕様を確定して下さい。"
                    Else
                        sReason = _
                        "ACPの設計仕様が確定していません。" & vbNewLine & _
                        "先に【所属室】ボタンをクリックして負荷修正画面を開き、" & vbNewLine & _
                        "「空調機詳細」タブの【詳細設定】ボタンでACPの設計仕様を確定して下さい。"
                    End If
                Case 5
                    sReason = _
                    "所属する部屋の熱負荷が変更になっています。" & vbNewLine & _
                    "先に【所属室】ボタンをクリックして各室の負荷を確認して【OK】ボタンをクリックして下さい。"
            End Select
            sErrMsg = VB.Replace(sErrMsg, "%01", pcKai)
            sErrMsg = VB.Replace(sErrMsg, "%02", pcKigou)
            sErrMsg = VB.Replace(sErrMsg, "%03", pcMeisyou)
            MsgBox(sErrMsg & vbNewLine & sReason, MsgBoxStyle.Exclamation, "空調機の算定")

        End If

        Return Flag

ErrorHandler:
        GBLDebugTrace.TraceBack()

        Exit Function

    End Function
    '// 2000/03/23
    '***********************************************************
    '　関数名　：Function AllMinFlagCheck _Unit //（室版）
    '　機能　　：
    '***********************************************************
    Public Function AllMinFlagCheck_Unit(ByRef KEITOU As KeitouInformRec, ByRef pcKai As String, ByRef pcKigou As String, ByRef pcMeisyou As String, ByRef piHouiCnt As Short) As Boolean
        ' Checks the rooms whose SelFlag is 1 in GBL_SELROOM order and stops at the first one that
        ' still needs a selection. It returns True only when none is found. All ByRef outputs are
        ' reset first; when RdWtRoom fails, the function exits through EndFounction still
        ' returning False.
        Dim bsts As Short
        Dim sts As Short
        Dim target As Short
        Dim chk As TypAcr.RoomConditionRec
        Dim zon As TypAcz.RoomZoneRec
        Dim cnt As Short
        Dim loopCounter As Short
        Dim pblnFirstWrite As Boolean
        Dim pls_pl As Short
        Call GBLDebugTrace.ZZEnt("AllMinFlagCheck_Unit")
        target = 0
        chk.Initialize()
        zon.Initialize()
        pcKai = ""
        pcKigou = ""
        pcMeisyou = ""
        piHouiCnt = 0

        AllMinFlagCheck_Unit = False
        For cnt = 1 To GBL_SelRoomNum
            If GBL_SELROOM(cnt).SelFlag = 1 Then
                sts = RdWtRoom(1, 11, bsts, GBL_SELROOM(cnt).RecNo, chk, zon)

                If sts < 0 Then GoTo EndFounction '  ファイルエラー

                ' Every record holds five zones (0 to 4); piHouiCnt totals qualifying zones over
                ' all rooms read so far, including the room that stops the scan.
                For loopCounter = 0 To 4 ' 仮済ゾーン数をカウント
                    If (ChkSanteiTaishou(zon.Zone(loopCounter))) Then
                        piHouiCnt = piHouiCnt + 1
                    End If
                Next loopCounter

                ' もうちょっと慎重に判定。
                For loopCounter = 0 To 4
                    ' A zone still needs selection when it is in use (DirectNo not -1), its
                    ' SenteiFlag is 0 and ChkSanteiTaishou accepts it; VB's And does not
                    ' short-circuit, so ChkSanteiTaishou runs for every zone.
                    If Not zon.Zone(loopCounter).DirectNo = -1 _
                            And zon.SenteiFlag(loopCounter) = 0 _
                            And ChkSanteiTaishou(zon.Zone(loopCounter)) Then
                        target = 1
                        pcKai = Trim(chk.ROOM.Kai)
                        pcKigou = Trim(chk.ROOM.Kigou)
                        pcMeisyou = Trim(chk.ROOM.Meisyou)
                        Exit For
                    End If
                Next loopCounter

                '2000/07/18 追加
                If target = 0 _
                        And gblIsMPacGUnitR(KEITOU, 2) _
                        And zon.SenteiFlagGU = 0 _
                        And ChkSanteiTaishouGUR(chk) Then
                    ' A room with no pending zone can still be reported when the system is a
                    ' floor-standing multi-PAC unit of kind 2, the unit flag SenteiFlagGU is 0 and
                    ' ChkSanteiTaishouGUR accepts the room.
                    target = 1
                    pcKai = Trim(chk.ROOM.Kai)
                    pcKigou = Trim(chk.ROOM.Kigou)
                    pcMeisyou = Trim(chk.ROOM.Meisyou)
                End If
                '//2000/07/18　追加_終り

                '  4/16 追加
                If target = 1 Then
                    ' The scan stops at the first reported room, so the message names only that
                    ' room.
                    Exit For
                End If
            End If
        Next


        ' With no selected rooms the loop never reads a record, target stays 0 and the result is
        ' True.
        If target = 1 Then
            AllMinFlagCheck_Unit = False
        Else
            AllMinFlagCheck_Unit = True
        End If

EndFounction:
        '//
        GBLDebugTrace.ZZExit("AllMinFlagCheck_Unit")
        Exit Function

    End Function

    Private Sub cmdInpRoom_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdInpRoom.Click
        Dim sts As Short
        Dim cnt As Short
        Dim SelAc As Short

        On Error GoTo ErrorHandler

        Call GBLDebugTrace.ZZStart("frmMSelRoom:cmdInpRoom_Click")

        '// ゾーンコピー機能追加のため、InputRoomとして関数化
        sts = InputRoom()


        Exit Sub

ErrorHandler:
        GBLDebugTrace.TraceBack()

    End Sub
    Private Sub cmdTorikesi_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdTorikesi.Click
        Dim LastCond As Short
        On Error GoTo ErrorHandler
        Dim [type] As Boolean
        Call GBLDebugTrace.ZZStart("frmMSelRoom:cmdTorikesi_Click")

        Dim CellRange As FarPoint.Win.Spread.Model.CellRange
        Dim ret As Short
        Dim targetRow As Integer
        Dim dstr As String
        Dim dno As String
        ' Only the first selection range is used, and its top row decides the room; column 13
        ' holds the GBL_SELROOM index as text.
        CellRange = spdMRoom_Sheet1.GetSelection(0)
        targetRow = CellRange.Row
        dno = spdMRoom_Sheet1.Cells(targetRow, 13).Text
        With GBL_SELROOM(dno)
            ' Rows whose room is not selected are ignored without a message.
            If .SelFlag = 1 Then
                ret = KeitouCancelRoom(PVT_Itype, CShort(dno), LastCond)
                ' LastCond is 1 only when KeitouCancelRoom finished every step. The renew flag
                ' then makes cmdCLOSE write the system record, and column 4 is blanked with a
                ' full-width space.
                If LastCond = 1 Then
                    PVT_ThisRenewFlag = 1
                    dstr = "　"
                    spdMRoom_Sheet1.Cells(targetRow, 4).Text = dstr
                    If gblIsSDU Then
                        ' In SDU mode the parent's SDU computation flags are reset and the parent
                        ' system is marked not computed.
                        [type] = SelectSDUSub.gResetSDUSanteiFlg(GBL_KEITOU.ParentNo, -1, -1, -1)
                        GBL_KEITOU_SDUP.SenteiFlag = 0
                    End If
                    Call SetGoAC_Button()
                End If
            End If
        End With

        Exit Sub

ErrorHandler:
        GBLDebugTrace.TraceBack()

    End Sub


    Private Function KeitouCancelRoom(ByRef itype As Short, ByRef NoRm As Short, ByRef LastCond As Short) As Short
        Dim chkr As TypAcr.RoomConditionRec
        Dim chkz As TypAcz.RoomZoneRec
        Dim i As Short
        Dim zno As Short
        Dim Mess1 As String
        Dim msgRet As Short
        Dim ret As Short
        Dim sts As Short
        Dim cnt As Short
        Dim fd_rom As Short
        Dim fd_zon As Short

        On Error GoTo ErrorHandler
        Call GBLDebugTrace.ZZEnt("KeitouCancelRoom")

        ' After a Yes answer, the room is removed from the current system and its .ROM room record
        ' and .ZON zone record are rewritten. The system's flags and room count are then reset,
        ' and its FCU or ACP data is deleted. Returns 0 on success or on No, -1 when a work file
        ' cannot be opened, a helper's negative status, or -2 with the error re-raised.
        chkr.Initialize()
        chkz.Initialize()
        LastCond = 0

        ret = 0

        Mess1 = "室記号「" & GBL_SELROOM(NoRm).ROOMM & "」 室名「" & GBL_SELROOM(NoRm).ROOM & "」" & Chr(13) & "を現系統の所属から取消します。よろしいですか。"
        msgRet = MsgBox(Mess1, MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, "系統所属取消")
        ' Answering No changes nothing and returns 0 with LastCond 0; DefaultButton2 makes No the
        ' default.
        If msgRet = MsgBoxResult.No Then
            GoTo EndOfFunction
        End If
        ' These in-memory changes come before any file is opened and are not undone if a later
        ' step fails.
        GBL_SELROOM(NoRm).SelFlag = 0
        GBL_SELROOM(NoRm).ACFlag = GBL_SELROOM(NoRm).ACFlagM
        GBL_SELROOM(NoRm).DiscrimNo = GBL_SELROOM(NoRm).DiscrimNoM

        GBL_SELROOM(NoRm).SelFlagM = 0
        GBL_SELROOM(NoRm).ACFlagM = 0
        GBL_SELROOM(NoRm).DiscrimNoM = 0

        ' The .ROM work file is read by record number RecNo with a fixed length of
        ' RoomConditionRecLength.
        fd_rom = FileOpenMan(GBL_WorkingDirectory & ".ROM", "RAND_RW", typAcr.RoomConditionRecLength)
        If fd_rom < 0 Then
            ret = -1
            GoTo EndOfFunction '  ファイルエラー
        End If

        chkr.ROOM.Kai = ""
        chkr.ROOM.Kigou = ""
        chkr.ROOM.Meisyou = ""
        FileGet(fd_rom, chkr, GBL_SELROOM(NoRm).RecNo)

        ' With a backup unit and PROGRID_RFCU, the backup identifier and ACV(1) values move into
        ' the primary slot, and the backup slot is then cleared.
        If chkr.ACN.DiscrimNoM <> 0 And itype = PROGRID_RFCU Then
            '空調1機存在階・予備空調存在部屋の予備空調機データ(仮解除時)
            chkr.ACN.DiscrimNo = chkr.ACN.DiscrimNoM
            chkr.ACV(0) = chkr.ACV(1)
            chkr.VRM.DiscrimNo = 0

            chkr.ACN.DiscrimNoM = 0

            chkr.ACV(1).qv = 0
            chkr.ACV(1).VNum = 0
            chkr.ACV(1).V1 = 0
            chkr.ACV(1).Qrc = 0
            chkr.ACV(1).dth = 0
            chkr.ACV(1).Qrh = 0
            chkr.ACV(1).Qr = 0

        Else

            ' With a backup unit and type 6, only the backup identifier and the ACV(1) values are
            ' cleared; the primary DiscrimNo and ACV(0) are kept.
            If (chkr.ACN.DiscrimNoM <> 0) And (itype = 6) Then

                chkr.ACN.DiscrimNoM = 0
                '*マルチの場合、予備空調機は消去せず 1999/06/24
                '*マルチの場合、予備空調機の空調機データも消去せず 1999/06/24

                chkr.ACV(1).qv = 0
                chkr.ACV(1).VNum = 0
                chkr.ACV(1).V1 = 0
                chkr.ACV(1).Qrc = 0
                chkr.ACV(1).dth = 0
                chkr.ACV(1).Qrh = 0
                chkr.ACV(1).Qr = 0

            Else

                ' Without a backup unit, the unit identifiers are cleared; ACV(1) is zeroed only
                ' in DCU mode, and ACV(0) only for PROGRID_RFCU.
                chkr.ACN.DiscrimNo = 0
                chkr.VRM.DiscrimNo = 0

                If gblIsDCU Then
                    chkr.ACV(1).qv = 0
                    chkr.ACV(1).VNum = 0
                    chkr.ACV(1).V1 = 0
                    chkr.ACV(1).Qrc = 0
                    chkr.ACV(1).dth = 0
                    chkr.ACV(1).Qrh = 0
                    chkr.ACV(1).Qr = 0
                End If

                If itype = PROGRID_RFCU Then
                    chkr.ACV(0).qv = 0   '// 空調機風量もクリアー
                    chkr.ACV(0).VNum = 0
                    chkr.ACV(0).V1 = 0
                    chkr.ACV(0).Qrc = 0
                    chkr.ACV(0).dth = 0
                    chkr.ACV(0).Qrh = 0
                    chkr.ACV(0).Qr = 0
                End If

            End If
        End If

        GBL_SELROOM(NoRm).setDataForFilePut()
        ' The updated room record goes back to the same RecNo; fd_rom is zeroed so the cleanup at
        ' EndOfFunction does not close it again.
        FilePut(fd_rom, chkr, GBL_SELROOM(NoRm).RecNo)
        FileClose(fd_rom)
        fd_rom = 0
        '// マルチPACの仮済パターンによるゾーン情報のクリアについて

        fd_zon = FileOpenMan(GBL_WorkingDirectory & ".ZON", "RAND_RW", typAcz.RoomZoneRecLength)
        If fd_zon < 0 Then
            ret = -1
            GoTo EndOfFunction '  ファイルエラー
        End If

        ' The zone record number comes from the room record just rewritten.
        FileGet(fd_zon, chkz, chkr.ZoneRecNo)

        ' The test uses DiscrimNo after the branches above, e.g. 4012 \ 1000 = 4 takes the
        ' multi-PAC branch, while a DiscrimNo cleared to 0 takes the other one.
        If chkr.ACN.DiscrimNo \ 1000 = 4 Then '// MPAC時（マルチPACは検出器０））
            chkz.Zone(0).UseNo = 94
            For i = 1 To 4
                If chkz.Zone(i).UseNo <> -1 Then
                    chkz.Zone(i).UseNo = 90
                End If
            Next
        Else                        '// その他の時
            For i = 0 To 4
                If chkz.Zone(i).UseNo <> -1 Then
                    chkz.Zone(i).UseNo = 90
                End If
            Next
        End If
        ' Zone 0 gets the whole room area with zero shares, and each used zone 1 to 4 gets area 0
        ' and PRShare 100. Qr is restored from qro, and every SenteiFlag is cleared.
        chkz.Zone(0).Area = chkr.ROOM.MENSEKI
        chkz.Zone(0).PRShare = 0
        chkz.Zone(0).OAShare = 0
        chkz.Zone(0).Qr = chkz.Zone(0).qro '2002/08/26
        chkz.SenteiFlag(0) = 0
        For i = 1 To 4
            If chkz.Zone(i).DirectNo > -1 Then
                chkz.Zone(i).Area = 0
                chkz.Zone(i).PRShare = 100
                chkz.Zone(i).OAShare = 0
                chkz.Zone(i).Qr = chkz.Zone(i).qro '2002/08/26
                chkz.SenteiFlag(i) = 0
            End If
        Next i
        chkz.SenteiFlagGU = 0

        FilePut(fd_zon, chkz, chkr.ZoneRecNo)

        FileClose(fd_zon)
        fd_zon = 0

        ' Cancelling any one room resets the selection flags of the whole system, not only those
        ' of this room.
        GBL_KEITOU.SenteiFlag = 0
        GBL_KEITOU.MultiFlag = 0
        GBL_KEITOU.GaichokiFlag = 0
        GBL_KEITOU.SenteiFlagGU = 0
        ' The system's room count is recalculated; a negative status ends the cancellation with
        ' LastCond still 0.
        sts = SetRoomNum(itype, GBL_KEITOU.DiscrimNo, 0, False)
        If sts < 0 Then
            ret = sts
            GoTo EndOfFunction
        End If

        ' Equipment data is deleted according to itype; for type 3 ACPDelete runs only when the
        ' system's DiscrimNo is 0.
        If itype = PROGRID_RFCU Or itype = PROGRID_ONLY Then

            sts = FCUDelete(GBL_KEITOU.DiscrimNo, GBL_SELROOM(NoRm).RecNo)
            If sts < 0 Then ret = sts : GoTo EndOfFunction
        End If

        If itype = 3 Then
            If GBL_KEITOU.DiscrimNo = 0 Then
                sts = ACPDelete(GBL_KEITOU.DiscrimNo, 0)
                If sts < 0 Then ret = sts : GoTo EndOfFunction
            End If
        End If
        If itype = PROMPPACP Then
            sts = ACPDelete(GBL_KEITOU.DiscrimNo, GBL_SELROOM(NoRm).RecNo)
            If sts < 0 Then ret = sts : GoTo EndOfFunction
        End If
        If itype = PROGMPACP Then
            sts = ACPDeleteMT(GBL_KEITOU.DiscrimNo, GBL_SELROOM(NoRm).RecNo)
            If sts < 0 Then ret = sts : GoTo EndOfFunction
        End If
        LastCond = 1
' Success and every early exit pass here, so any handle still open is closed once.
EndOfFunction:

        If fd_rom > 0 Then FileClose(fd_rom)
        If fd_zon > 0 Then FileClose(fd_zon)
        KeitouCancelRoom = ret

        GBLDebugTrace.ZZExit("KeitouCancelRoom " & ret)

        Exit Function

ErrorHandler:

        ' The error is re-raised with a work-file message from FileErrorMessage, so the -2 in ret
        ' is never returned and the caller's handler only traces it.
        ret = -2
        Err.Description = FileErrorMessage(Err.Number, "作業用ファイル ZON または ROM")
        If fd_rom > 0 Then FileClose(fd_rom)
        If fd_zon > 0 Then FileClose(fd_zon)
        Err.Raise(Err.Number, Err.Source, Err.Description)

        Exit Function

    End Function
End Class
