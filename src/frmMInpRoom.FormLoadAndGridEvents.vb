' Loads, lays out and routes user input for the room-load correction form. FormLoad resets the
' shared equipment records, draws unit captions into nine picture boxes and picks the window title
' from the equipment type. It also sizes the multi-package grid to 5 or 6 equipment rows, and
' Resize_Renamed fits the form to the MDI client with the tab control centred. The grid handlers
' keep the cursor off header rows 0 to 3 and off locked cells, and a double click on an editable
' equipment row hides the form and calls ACEMP, which picks the detail screen from Syukei Mod 100.
' Most handlers act only when FrmActivateFlag is 1, which FormLoad clears to 0, and PVT_GRows, set
' in FormLoad, decides which row is the extra unit row and which row is skipped.
Partial Friend Class frmMInpRoom
    Inherits System.Windows.Forms.Form

	Public Sub FormLoad()
        ' Any run-time error jumps to ErrorHandler, which only logs a traceback and leaves the
        ' sub, so every step after the failing one is skipped and the form stays partly set up.
        On Error GoTo ErrorHandler
        GBLDebugTrace.ZZStart("frmMInpRoom:Form_Load")

        Dim strKeiki, strACPKind As String
        Dim i As Short
        Call Me.mInitCtrlArray()

        ' PVTDPIResize makes the DPI scaling run once per form instance; a second call to
        ' AllResizeByDPI would scale controls that are already scaled.
        If PVTDPIResize = False Then
            Call DPIUtil.AllResizeByDPI(Me, False)
            PVTDPIResize = True
        End If

        'DPI対応後位置調整
        Me.spdFCUDetails.Left = 15
        ' These lefts, and the picUNIT(6) left, are raw pixel values applied after DPI scaling, so
        ' they are not multiplied by the DPI factor.
        Me.spdACPDetails.Left = 15
        Me.spdACPMDetails.Left = 15
        Me.picUNIT(6).Left = 161

        ' The single room, zone and detail records are reset before any grid is filled, so data
        ' from an earlier opening does not show.
        FCUS.Initialize()                             'ACEACSub ACMFCU
        ACPD.Initialize()                             'ACEACSub ACMACPDetails
        ACPDM.Initialize()                            'ACEACSub ACMACPDetailsM
        ROOMDATA.Initialize()                         'ACEACSub ACMRoomData
        ROOMZONE.Initialize()                         'ACEACSub ROOMZONE

        ' Entries 0 to 5 of each per-unit array are reset; ACEMP later opens screens with unit
        ' numbers 1 to 6.
        For i = 0 To 5
            ACPDATA(i).Initialize()                   'ACEACSub ACMACPData
            ACPMDATA(i).Initialize()                  'ACEACSub ACMACPDataM
            FCUDATA(i).Initialize()                   'ACEACSub ACMFCUDATA
        Next i

        ' Handlers below that test FrmActivateFlag do nothing until it equals 1, so change and
        ' leave-cell events fired while the form is being filled are ignored.
        FrmActivateFlag = 0                           'フォームアクティブフラグOFF

        PVT_SpdError = False                                     'ＳＰＲエラーフラグＯＦＦにセット
        '-----------------------------------------
        ' 空調機種別 表示
        '-----------------------------------------
        Dim graph(8) As System.Drawing.Graphics
        ' One bitmap per picUNIT box, sized to that box, with a Graphics object that draws into
        ' it; indices 0 to 8 must match the nine boxes.
        For i = 0 To 8
            PVT_bmp(i) = New Bitmap(Me.picUNIT(i).Width, Me.picUNIT(i).Height)
            graph(i) = System.Drawing.Graphics.FromImage(PVT_bmp(i))
        Next

        Dim fntMincho11 As New Font("ＭＳ Ｐ明朝", 11)
        Dim fntGothic11 As New Font("ＭＳ Ｐゴシック", 11)
        Dim fntGothic105 As New Font("ＭＳ Ｐゴシック", 10.5)
        ' Each caption is drawn into its box's bitmap with the given font, and the border is
        ' removed so only the drawn text shows; boxes 0, 5 and 6 are brought in front of the
        ' controls they overlap.
        Call SmartPrint("[m^3@/h]", Me.picUNIT(0), graph(0), fntMincho11, 5)
        Me.picUNIT(0).BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.picUNIT(0).BringToFront()
        For i = 1 To 4
            Call SmartPrint("m^3@/h", Me.picUNIT(i), graph(i), fntGothic11, 5)
            Me.picUNIT(i).BorderStyle = System.Windows.Forms.BorderStyle.None
        Next i
        Call SmartPrint("[m^3@]", Me.picUNIT(5), graph(5), fntGothic105, 5)
        Me.picUNIT(5).BorderStyle = System.Windows.Forms.BorderStyle.None

        Call SmartPrint("m^3@/h", Me.picUNIT(7), graph(7), fntGothic11, 5)
        Me.picUNIT(7).BorderStyle = System.Windows.Forms.BorderStyle.None

        Call SmartPrint("%", Me.picUNIT(8), graph(8), fntGothic11, 5)
        Me.picUNIT(8).BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.picUNIT(5).BringToFront()                  '３次元立体表示
        Call SmartPrint("[m^3@/h]", Me.picUNIT(6), graph(6), fntMincho11, 5)
        Me.picUNIT(6).BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.picUNIT(6).BringToFront()                '３次元立体表示
        ' The Graphics objects and fonts are released once drawing is done, while the bitmaps stay
        ' in PVT_bmp; Invalidate makes each box repaint.
        For i = 0 To 8
            graph(i).Dispose()
            Call Me.picUNIT(i).Invalidate()
        Next i
        fntMincho11.Dispose()
        fntGothic11.Dispose()
        fntGothic105.Dispose()

        ' PVT_ISSDUSantei ends up True only when both TypAcsdu.gblIsSDU and
        ' frmMSelKeitoSDU.gblGetSDUSantei are True; it is reset first so an earlier value cannot
        ' carry over.
        PVT_ISSDUSantei = False
        'システムに変更あり、かつ負荷計算してる場合
        If TypAcsdu.gblIsSDU Then
            If frmMSelKeitoSDU.gblGetSDUSantei Then
                PVT_ISSDUSantei = True
            End If
        End If

        PVT_IsMPacGUnitR = typAck.gblIsMPacGUnitR(gblAce.GBL_KEITOU, 2)
        ' PVT_GRows is 6 when the system has the extra unit row and 5 otherwise. The ACPM grid
        ' handlers treat PVT_GRows+3 as that extra row and PVT_GRows+4 (9 or 10) as a row the
        ' cursor must not enter.
        PVT_GRows = CShort(IIf(PVT_IsMPacGUnitR, 6, 5))
        ' With the extra row, the zone and ACPM grids are made taller and moved to fixed
        ' positions. Without it, one row is removed from each grid instead, so the row layout
        ' matches PVT_GRows.
        If PVT_IsMPacGUnitR = True Then
            Me.spdMZone.Height = 171
            Me.spdACPMDetails.Height = 178
            Me.spdACPMDetails.Top = 60
            Me.picUNIT(6).Top = 104
        Else
            Me.spdMZone_Sheet1.RemoveRows(3, 1)
            Me.spdACPMDetails_Sheet1.RemoveRows(7, 1)
        End If


        'ガスヒートポンプユニット形空気調和機の判定
        PVT_IsMPacGUnitK = typAck.gblIsMPacGUnitK(gblAce.GBL_KEITOU)

        ' Picks the equipment name for the window title from PVT_Itype; a value outside 1 to 5
        ' leaves strKeiki as Nothing, which concatenates as an empty string.
        Select Case PVT_Itype

            Case 1          'ファンコイルユニット
                strKeiki = "ファンコイルユニット"
            Case 2, 5       'ユニット形空気調和機, ダブルコイル空調システム
                strKeiki = "ユニット形空気調和機"
                If TypAcdcu.gblIsDCU Then
                    strKeiki = "ダブルコイル空調システム"
                End If
            Case 3          'パッケージ形空気調和機
                strKeiki = "パッケージ形空気調和機"
                ' The last two digits of Syukei choose the package kind. For example, Syukei 205
                ' gives Code 5, which also replaces strKeiki with the multi-package name; ACEMP
                ' uses the same Mod 100 value to choose its screen.
                Dim Code As Short = CShort(gblAce.GBL_KEITOU.Syukei Mod 100)
                Select Case Code
                    Case 1      '水冷式
                        strACPKind = "水冷式"
                    Case 2      '空冷式
                        strACPKind = "空冷式"
                    Case 3      '空気熱源ヒートポンプ（圧縮機屋内形）
                        strACPKind = "空気熱源ヒートポンプ（圧縮機屋内形）"
                    Case 4      '空気熱源ヒートポンプ（圧縮機屋外形）
                        strACPKind = "空気熱源ヒートポンプ（圧縮機屋外形）"
                    Case 5      'マルチパッケージ形空気調和機
                        strKeiki = "マルチパッケージ形空気調和機"
                        strACPKind = strKeiki
                End Select
                ' A Code outside 1 to 5 leaves strACPKind as Nothing, so the label shows only its
                ' two padding spaces.
                lblACPKind.Text = " " & strACPKind & " "
                lblACPKind.Refresh()
            Case 4          'ターミナル形空気調和機
                strKeiki = "ターミナル形空気調和機"

        End Select

        Me.Text = "各室負荷の修正" & "［" & strKeiki & "］"

        iiiPreviousTab = 0

        '--->ADD  H15/10/23
        _tabPageManager = New AppUtilForDotNet.TabPageManager(Me.TabMinp)
        ' Every spread on the form gets the same default cursor and input map; only spdMZone also
        ' gets the left/right input map.
        AppUtilForDotNet.setSPDDefaultCursor(Me.spdACPDetails)
        AppUtilForDotNet.setSPDDefaultCursor(Me.spdACPMDetails)
        AppUtilForDotNet.setSPDDefaultCursor(Me.spdFCUDetails)
        AppUtilForDotNet.setSPDDefaultCursor(Me.spdInpSitsnai)
        AppUtilForDotNet.setSPDDefaultCursor(Me.spdMRoom)
        AppUtilForDotNet.setSPDDefaultCursor(Me.spdMZone)
        AppUtilForDotNet.setSPDDefaultCursor(Me.vaSpread1)

        AppUtilForDotNet.setSPDInputMap(Me.spdACPDetails)
        AppUtilForDotNet.setSPDInputMap(Me.spdACPMDetails)
        AppUtilForDotNet.setSPDInputMap(Me.spdFCUDetails)
        AppUtilForDotNet.setSPDInputMap(Me.spdInpSitsnai)
        AppUtilForDotNet.setSPDInputMap(Me.spdMRoom)
        AppUtilForDotNet.setSPDInputMap(Me.spdMZone)
        AppUtilForDotNet.setSPDInputMap(Me.vaSpread1)

        AppUtilForDotNet.setSPDInputMapLR(Me.spdMZone)

        Call AppUtilForDotNet.spdInitFor5_0J(Me, Me.Name)
        '<---ADD  H15/10/23

        '-----#2852 コントロールのクリックを選択にするが解除された
        Me.spdMZone.RetainSelectionBlock = False
        ' Only these four grids turn RetainSelectionBlock off; the three detail grids keep their
        ' designer setting.
        Me.spdMRoom.RetainSelectionBlock = False
        Me.spdInpSitsnai.RetainSelectionBlock = False
        Me.vaSpread1.RetainSelectionBlock = False

        Exit Sub
ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub

#Region "フォームリサイズ実行処理"
    ''' <summary>
    ''' Stretches the form over the MDI client area, then positions the tab control, buttons and
    ''' message label inside it. It returns at once while the form is initializing or minimized.
    ''' </summary>
    Public Sub Resize_Renamed()
        Dim Wid As Integer
        Dim shTotalWidth, shTotalHeight As Integer

        If IsInitializing Then Exit Sub         'Form ｾﾞｸｼｮﾝ初期化中なら処理しない

        If Me.WindowState = FormWindowState.Minimized Then
            Exit Sub
        End If

        Me.SetBounds(0, 0, frmACE.GetMdiClient.ClientRectangle.Width, frmACE.GetMdiClient.ClientRectangle.Height)

        '-----------------------------------------
        'フォーム幅の設定
        '-----------------------------------------
        Wid = ClientRectangle.Width
        ' The minimum width scales with the DPI factor; at a factor of 1.25, 594*1.25 = 742.5,
        ' which CInt rounds to the even value 742.
        If Wid < 594 * DPIUtil.GBL_DPIFactorX Then
            Wid = CInt(594 * DPIUtil.GBL_DPIFactorX)    '幅は最低594must be
        End If

        Dim settingWidth As Integer
        'ADD START H11/04/06  Ｆ／Ｃｏｌ［ファンコイル］のみの場合
        'MOD START H15/01/29  フラクショナルカラム幅は変更しない（ユニット形制御を追加のため）
        If PVT_Itype = 1 Or PVT_Itype = 2 Then
            ' Only for PVT_Itype 1 or 2 is the tab control resized around the FCU spread.
            ' shTotalWidth is the spread's widest setting plus its left margin on both sides plus
            ' 5 scaled pixels, e.g. 600 + 15*2 + 5 = 635 at factor 1.
            settingWidth = TabResize.glGetSpdMaxWidth(Me.spdFCUDetails)
            shTotalWidth = settingWidth + (Me.spdFCUDetails.Left * 2) + CInt(5 * DPIUtil.GBL_DPIFactorX)

            ' shTotalHeight is built from shTotalWidth plus twice 4 scaled pixels plus 5 more,
            ' e.g. 635 + 8 + 5 = 648 at factor 1, and is what gResizeTabH receives as the tab
            ' size.
            shTotalHeight = shTotalWidth + (CInt(4 * DPIUtil.GBL_DPIFactorX) * 2) + CInt(5 * DPIUtil.GBL_DPIFactorX)

            ' The tab control and the panel are copied to locals, passed to the resize helpers and
            ' assigned back, so whatever the helper leaves in the local ends up in the form field.
            Dim TabTmp As TabControl = Me.TabMinp
            Call TabResize.gResizeTabH(TabTmp, 4, Me.Width, shTotalHeight)
            Me.TabMinp = TabTmp
            Dim pnlTemp As Panel = Me._ControlSheet_2
            Call TabResize.gResizeTabPanelH(Me.TabMinp, pnlTemp, CInt(4 * DPIUtil.GBL_DPIFactorX), shTotalWidth)
            Me._ControlSheet_2 = pnlTemp

            ' The spread gets the panel width minus its two margins and 5 scaled pixels. The three
            ' panels are then centred in the tab, and the FCU frame is pinned 3 pixels from the
            ' right edge of panel 2.
            Call TabResize.gResizeTabSpreadH(Me._ControlSheet_2, Me.spdFCUDetails, Me._ControlSheet_2.Width - Me.spdFCUDetails.Left * 2 - CInt(5 * DPIUtil.GBL_DPIFactorX), settingWidth)
            Call TabResize.gMoveTabPanelCenterH(Me.TabMinp, Me._ControlSheet_0)
            Call TabResize.gMoveTabPanelCenterH(Me.TabMinp, Me._ControlSheet_1)
            Call TabResize.gMoveTabPanelCenterH(Me.TabMinp, Me._ControlSheet_2)
            Me.fraFCU.Left = Me._ControlSheet_2.Width - Me.fraFCU.Width - 3
        End If
        'MOD END H15/01/29
        'ADD E N D

        '-----------------------------------------
        'タブ の位置、大きさ設定
        'tabMinp
        '-----------------------------------------
        Dim l As Integer = Me.TabMinp.Top
        ' t_len centres the tab within Wid and is clamped at 0 so that a tab wider than the form
        ' starts at the left edge; for example, Wid 800 and a tab width of 700 give 50. The tab
        ' keeps its current top.
        Dim t_len As Integer = CInt((Wid - Me.TabMinp.Width) / 2)
        If t_len < 0 Then : t_len = 0 : End If

        Me.TabMinp.SetBounds(t_len, l, 0, 0, BoundsSpecified.X Or BoundsSpecified.Y)

        '-----------------------------------------
        'ボタン の位置、大きさ設定
        'cmdOK
        'cmdCancel
        '-----------------------------------------
        Me.cmdCANCEL.SetBounds(t_len + Me.TabMinp.Width - Me.cmdCANCEL.Width, 0, 0, 0, BoundsSpecified.X)
        ' Cancel is right-aligned to the tab's right edge and OK sits 8 scaled pixels to its left;
        ' the message label is indented 8 scaled pixels from the tab's left edge.
        ' BoundsSpecified.X changes only the left, so the zero Y, width and height arguments have
        ' no effect.
        Me.cmdOK.SetBounds(CInt(Me.cmdCANCEL.Left - 8 * DPIUtil.GBL_DPIFactorX - Me.cmdOK.Width), 0, 0, 0, BoundsSpecified.X)

        '-----------------------------------------
        'メッセージエリア の位置、大きさ設定
        'lblMessageArea
        '-----------------------------------------
        Me.lblMessageArea.SetBounds(CInt(t_len + (8 * DPIUtil.GBL_DPIFactorX)), 0, 0, 0, BoundsSpecified.X)
    End Sub
#End Region

#Region "ＭＰＡＣ入力画面を開く"
    ''' <summary>
    ''' ACPNum is the unit number, 1 to 6, from the double-click handlers, and it is stored in
    ''' AcpAryNo with AcType 4 before any screen call. Syukei Mod 100 then chooses the data copy and
    ''' the screen: 1 uses SetACP_RoomData with MPacSui, 2 to 4 use SetACP_RoomData with MPacHp, and
    ''' any other code uses SetACPM_RoomData.
    ''' </summary>
    Private Sub ACEMP(ByRef ACPNum As Short)

        GBLDebugTrace.ZZEnt("ACEMP")

        '-----------------------------------------
        '機器データ設定
        '-----------------------------------------
        AcpAryNo = ACPNum
        AcType = 4

        '-----------------------------------------
        '機器編集画面表示
        '-----------------------------------------
        Select Case gblAce.GBL_KEITOU.Syukei Mod 100
            Case 1      '水冷式
                SetACP_RoomData(ROOMDATA, ROOMZONE, ACPDATA)
                MPacSui()
            Case 2, 3, 4 '空冷式, 空気熱源ヒートポンプ（圧縮機屋内形）, 空気熱源ヒートポンプ（圧縮機屋外形）
                SetACP_RoomData(ROOMDATA, ROOMZONE, ACPDATA)
                MPacHp()
            Case Else
                SetACPM_RoomData(ROOMDATA, ROOMZONE, ACPMDATA)
                ' Unit numbers 1 to 5 come from grid rows 4 to 8, and 6 comes only from the extra
                ' unit row. For example, with PVT_GRows 6 that row passes 6 and opens MPacMultiGU.
                If ACPNum < 6 Then
                    MPacMulti()
                Else
                    MPacMultiGU()
                End If
        End Select

        GBLDebugTrace.ZZExit("ACEMP")
    End Sub
#End Region

    ''' <summary>
    ''' Runs when the form is disposed: it re-enables the main form's menu through
    ''' Enabled_NO_OVERWRITE and sets END_INPROOM to True, the flag marking the input screen as
    ''' closed.
    ''' </summary>
    Private Sub frmMInpRoom_Disposed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Disposed

        GBLDebugTrace.ZZStart("frmMInpRoom:Form_Unload")

        '-----------------------------------------
        '装置一覧のExcel入力用メニュー復活
        '-----------------------------------------
        frmACE.Enabled_NO_OVERWRITE()

        '-----------------------------------------
        '入力画面終了フラグON
        '-----------------------------------------
        END_INPROOM = True                          '入力画面終了ﾌﾗｸﾞ
    End Sub

    'UPGRADE_WARNING: イベント spdACPDetails.DblClick に対するハンドラーの宣言が更新されました。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"' をクリックしてください。
    Private Sub spdACPDetails_CellDoubleClick(ByVal EventSender As System.Object, ByVal eventArgs As FarPoint.Win.Spread.CellClickEventArgs) Handles spdACPDetails.CellDoubleClick
        Dim Col As Long = eventArgs.Column
        Dim Row As Long = eventArgs.Row

        ' Double clicks are ignored until the form is active, like the leave-cell checks.
        If FrmActivateFlag <> 1 Then Exit Sub

        GBLDebugTrace.ZZStart("frmMInpRoom:spdACPDetails_DblClick")

        Dim wDirection2, wDirection As String
        Dim wRowCnt As Short

        '機器の主データ以外の処理を行う
        If Row >= 4 And Row <= 8 Then
            ' Only equipment rows 4 to 8 react. If the column-1 text of a direction starts with
            ' "-", that direction has no load, so a message and a beep are given instead of
            ' opening the screen.
            wDirection2 = Me.spdACPDetails_Sheet1.Cells(CInt(Row), 0).Text
            wDirection = Me.spdACPDetails_Sheet1.Cells(CInt(Row), 1).Text
            If Microsoft.VisualBasic.Left(wDirection, 1) = "-" Then
                Me.lblMessageArea.Text = "方位 " & wDirection2 & " は負荷がないので、空調機器の詳細設定はできません。"
                Call Beep()
                Exit Sub
            End If

            ' Only an unlocked cell opens the screen. The form is hidden first, and the row
            ' becomes a unit number by subtracting 3, so row 6 opens unit 3.
            If Me.spdACPDetails_Sheet1.Cells(CInt(Row), CInt(Col)).Locked = False Then
                Me.Hide()
                wRowCnt = CShort(Row - 3)
                Call ACEMP(wRowCnt)                   'MPAC入力画面を開く
            End If
        End If
    End Sub
    'UPGRADE_WARNING: イベント spdACPDetails.KeyUp に対するハンドラーの宣言が更新されました。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"' をクリックしてください。
    Private Sub spdACPDetails_KeyUp(ByVal EventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles spdACPDetails.KeyUp
        ' Keeps the keyboard cursor on editable equipment rows; unlike LeaveCell, it runs whatever
        ' the value of FrmActivateFlag.
        Dim I, Col As Short

        GBLDebugTrace.ZZStart("frmMInpRoom:spdACPDetails_KeyUp")

        ' When Up lands on a header row (below 4), the cursor moves down to the first unlocked row
        ' from 4 to 8 in the same column and that whole row is selected; if none is unlocked,
        ' nothing moves.
        If eventArgs.KeyCode = System.Windows.Forms.Keys.Up Then
            If spdACPDetails_Sheet1.ActiveRowIndex < 4 Then
                Col = CShort(spdACPDetails_Sheet1.ActiveColumnIndex)
                For I = 4 To 8
                    If spdACPDetails_Sheet1.Cells(I, Col).Locked = False Then
                        spdACPDetails_Sheet1.SetActiveCell(I, Col)
                        spdACPDetails_Sheet1.AddSelection(I, 0, 1, spdACPDetails_Sheet1.ColumnCount)
                        Exit For
                    End If
                Next I
            End If
        ElseIf eventArgs.KeyCode = System.Windows.Forms.Keys.Down Then
            ' When Down lands below row 4, the scan walks back up from the active row toward 4,
            ' skipping row 9, and stops at the first unlocked cell. For example, with row 8 locked
            ' and row 7 unlocked, the cursor ends on row 7.
            If spdACPDetails_Sheet1.ActiveRowIndex > 4 Then
                Col = CShort(spdACPDetails_Sheet1.ActiveColumnIndex)
                For I = CShort(spdACPDetails_Sheet1.ActiveRowIndex) To 4 Step -1
                    If I = 9 Then Continue For '追加

                    If spdACPDetails_Sheet1.Cells(I, Col).Locked = False Then
                        Exit For
                    End If
                Next I
                spdACPDetails_Sheet1.SetActiveCell(I, Col)
                spdACPDetails_Sheet1.AddSelection(I, 0, 1, spdACPDetails_Sheet1.ColumnCount)
            End If
        End If
    End Sub

    'UPGRADE_WARNING: イベント spdACPDetails.LeaveCell に対するハンドラーの宣言が更新されました。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"' をクリックしてください。
    Private Sub spdACPDetails_LeaveCell(ByVal EventSender As System.Object, ByVal eventArgs As FarPoint.Win.Spread.LeaveCellEventArgs) Handles spdACPDetails.LeaveCell
        ' A move is vetoed by setting Cancel when the target is a header row 0 to 3, row 9, or a
        ' locked cell in rows 4 to 8; any other target, including rows from 10 on, is allowed.
        If FrmActivateFlag <> 1 Then Exit Sub

        GBLDebugTrace.ZZStart("frmMInpRoom:spdACPDetails_LeaveCell")


        If 0 <= eventArgs.NewRow And eventArgs.NewRow < 4 Or eventArgs.NewRow = 9 Then
            eventArgs.Cancel = True
        ElseIf 4 <= eventArgs.NewRow And eventArgs.NewRow < 9 Then
            If spdACPDetails_Sheet1.Cells(eventArgs.NewRow, eventArgs.NewColumn).Locked = True Then
                eventArgs.Cancel = True
            End If
        End If
    End Sub

    'UPGRADE_WARNING: イベント spdACPDetails.MouseUp に対するハンドラーの宣言が更新されました。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"' をクリックしてください。
    Private Sub spdACPDetails_MouseUp(ByVal EventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles spdACPDetails.MouseUp
        ' Applies the same snapping as KeyUp after every mouse release. A click on a header row
        ' moves to the first unlocked row from 4 to 8, and a click below row 4 is pulled up to the
        ' nearest unlocked row at or above it.
        Dim I, Col As Short

        GBLDebugTrace.ZZStart("frmMInpRoom:spdACPDetails_MouseUp")

        If spdACPDetails_Sheet1.ActiveRowIndex < 4 Then
            Col = CShort(spdACPDetails_Sheet1.ActiveColumnIndex)
            For I = 4 To 8
                If spdACPDetails_Sheet1.Cells(I, Col).Locked = False Then
                    spdACPDetails_Sheet1.SetActiveCell(I, Col)
                    spdACPDetails_Sheet1.AddSelection(I, 0, 1, spdACPDetails_Sheet1.ColumnCount)
                    Exit For
                End If
            Next I
        Else
            If spdACPDetails_Sheet1.ActiveRowIndex > 4 Then
                Col = CShort(spdACPDetails_Sheet1.ActiveColumnIndex)

                For I = CShort(spdACPDetails_Sheet1.ActiveRowIndex) To 4 Step -1
                    If I = 9 Then Continue For '追加

                    If spdACPDetails_Sheet1.Cells(I, Col).Locked = False Then
                        Exit For
                    End If
                Next I
                spdACPDetails_Sheet1.SetActiveCell(I, Col)
                spdACPDetails_Sheet1.AddSelection(I, 0, 1, spdACPDetails_Sheet1.ColumnCount)
            End If
        End If
    End Sub

    'UPGRADE_WARNING: イベント spdACPMDetails.DblClick に対するハンドラーの宣言が更新されました。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"' をクリックしてください。
    Private Sub spdACPMDetails_CellDoubleClick(ByVal EventSender As System.Object, ByVal eventArgs As FarPoint.Win.Spread.CellClickEventArgs) Handles spdACPMDetails.CellDoubleClick
        ' Works like the spdACPDetails double click for rows 4 to 8, and adds the extra unit row
        ' PVT_GRows+3 when PVT_IsMPacGUnitR is True.
        Dim Col As Long = eventArgs.Column
        Dim Row As Long = eventArgs.Row

        If FrmActivateFlag <> 1 Then Exit Sub

        GBLDebugTrace.ZZStart("frmMInpRoom:spdACPMDetails_DblClick")

        Dim wDirection2, wDirection As String

        '機器の主データ以外の処理を行う
        If Row >= 4 And Row <= 8 Then
            wDirection2 = Me.spdACPMDetails_Sheet1.Cells(CInt(Row), 0).Text
            wDirection = Me.spdACPMDetails_Sheet1.Cells(CInt(Row), 1).Text
            If Microsoft.VisualBasic.Left(wDirection, 1) = "-" Then
                Me.lblMessageArea.Text = "方位 " & wDirection2 & " は負荷がないので、空調機器の詳細設定はできません。"
                Call Beep()
                Exit Sub
            End If

            If Me.spdACPMDetails_Sheet1.Cells(CInt(Row), CInt(Col)).Locked = False Then
                Me.Hide()
                Dim wRowCnt As Short = CShort(Row - 3)
                Call ACEMP(wRowCnt)                   'MPAC入力画面を開く
            End If
        ElseIf PVT_IsMPacGUnitR = True And Row = PVT_GRows + 3 Then
            wDirection2 = Me.spdACPMDetails_Sheet1.Cells(CInt(Row), 0).Text
            wDirection = Me.spdACPMDetails_Sheet1.Cells(CInt(Row), 1).Text
            If Microsoft.VisualBasic.Left(wDirection, 1) = "-" Then
                Me.lblMessageArea.Text = "方位 " & wDirection2 & " は負荷がないので、空調機器の詳細設定はできません。"
                Call Beep()
                Exit Sub
            End If

            If Me.spdACPMDetails_Sheet1.Cells(CInt(Row), CInt(Col)).Locked = False Then
                Me.Hide()
                Call ACEMP(PVT_GRows)
            End If
        End If
    End Sub
    'UPGRADE_WARNING: イベント spdACPMDetails.KeyUp に対するハンドラーの宣言が更新されました。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"' をクリックしてください。
    Private Sub spdACPMDetails_KeyUp(ByVal EventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles spdACPMDetails.KeyUp
        ' The Up-key scan covers only rows 4 to 8, so it never lands on the extra unit row. The
        ' Down-key walk skips PVT_GRows+4, which is 9 without the extra row and 10 with it.
        Dim I, Col As Short

        GBLDebugTrace.ZZStart("frmMInpRoom:spdACPMDetails_KeyUp")

        If eventArgs.KeyCode = System.Windows.Forms.Keys.Up Then
            If spdACPMDetails_Sheet1.ActiveRowIndex < 4 Then
                Col = CShort(spdACPMDetails_Sheet1.ActiveColumnIndex)
                For I = 4 To 8
                    If spdACPMDetails_Sheet1.Cells(I, Col).Locked = False Then
                        spdACPMDetails_Sheet1.SetActiveCell(I, Col)
                        spdACPMDetails_Sheet1.AddSelection(I, 0, 1, spdACPMDetails_Sheet1.ColumnCount)
                        Exit For
                    End If
                Next I
            End If
        ElseIf eventArgs.KeyCode = System.Windows.Forms.Keys.Down Then
            If spdACPMDetails_Sheet1.ActiveRowIndex > 4 Then
                Col = CShort(spdACPMDetails_Sheet1.ActiveColumnIndex)

                For I = CShort(spdACPMDetails_Sheet1.ActiveRowIndex) To 4 Step -1
                    If I = PVT_GRows + 4 Then Continue For '追加

                    If spdACPMDetails_Sheet1.Cells(I, Col).Locked = False Then
                        Exit For
                    End If
                Next I
                spdACPMDetails_Sheet1.SetActiveCell(I, Col)
                spdACPMDetails_Sheet1.AddSelection(I, 0, 1, spdACPMDetails_Sheet1.ColumnCount)
            End If
        End If
    End Sub
    'UPGRADE_WARNING: イベント spdACPMDetails.LeaveCell に対するハンドラーの宣言が更新されました。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"' をクリックしてください。
    Private Sub spdACPMDetails_LeaveCell(ByVal EventSender As System.Object, ByVal eventArgs As FarPoint.Win.Spread.LeaveCellEventArgs) Handles spdACPMDetails.LeaveCell
        ' Refuses header rows and row PVT_GRows+4, and refuses locked cells in rows 4 to
        ' PVT_GRows+3; with the extra row, an unlocked row 9 can therefore be entered.
        If FrmActivateFlag <> 1 Then Exit Sub

        GBLDebugTrace.ZZStart("frmMInpRoom:spdACPMDetails_LeaveCell")

        '待機電力=9
        If 0 <= eventArgs.NewRow And eventArgs.NewRow < 4 Or eventArgs.NewRow = PVT_GRows + 4 Then
            eventArgs.Cancel = True
        ElseIf 4 <= eventArgs.NewRow And eventArgs.NewRow < PVT_GRows + 4 Then
            ' The range test above already ensures NewRow is at least 4; this check also requires
            ' a non-negative NewColumn before Cells is indexed.
            If eventArgs.NewRow > -1 And eventArgs.NewColumn > -1 Then
                If spdACPMDetails_Sheet1.Cells(eventArgs.NewRow, eventArgs.NewColumn).Locked = True Then
                    eventArgs.Cancel = True
                End If
            End If

        End If
    End Sub
    'UPGRADE_WARNING: イベント spdACPMDetails.MouseUp に対するハンドラーの宣言が更新されました。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"' をクリックしてください。
    Private Sub spdACPMDetails_MouseUp(ByVal EventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles spdACPMDetails.MouseUp
        ' Applies the same mouse-release snapping as spdACPDetails, but the upward walk skips
        ' PVT_GRows+4 instead of a fixed row 9.
        Dim I, Col As Short

        GBLDebugTrace.ZZStart("frmMInpRoom:spdACPMDetails_MouseUp")

        If spdACPMDetails_Sheet1.ActiveRowIndex < 4 Then
            Col = CShort(spdACPMDetails_Sheet1.ActiveColumnIndex)
            For I = 4 To 8
                If spdACPMDetails_Sheet1.Cells(I, Col).Locked = False Then
                    spdACPMDetails_Sheet1.SetActiveCell(I, Col)
                    spdACPMDetails_Sheet1.AddSelection(I, 0, 1, spdACPMDetails_Sheet1.ColumnCount)
                    Exit For
                End If
            Next I
        Else
            If spdACPMDetails_Sheet1.ActiveRowIndex > 4 Then
                Col = CShort(spdACPMDetails_Sheet1.ActiveColumnIndex)

                For I = CShort(spdACPMDetails_Sheet1.ActiveRowIndex) To 4 Step -1
                    If I = PVT_GRows + 4 Then Continue For '追加

                    If spdACPMDetails_Sheet1.Cells(I, Col).Locked = False Then
                        Exit For
                    End If
                Next I
                spdACPMDetails_Sheet1.SetActiveCell(I, Col)
                spdACPMDetails_Sheet1.AddSelection(I, 0, 1, spdACPMDetails_Sheet1.ColumnCount)
            End If
        End If
    End Sub

    'UPGRADE_WARNING: イベント spdFCUDetails.KeyUp に対するハンドラーの宣言が更新されました。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"' をクリックしてください。
    Private Sub spdFCUDetails_KeyUp(ByVal EventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles spdFCUDetails.KeyUp
        ' Either arrow key landing on a header row sends the cursor to row 4, column 0, and
        ' selects that row; FCU rows get no scan for locked cells.
        GBLDebugTrace.ZZStart("frmMInpRoom:spdFCUDetails_KeyUp")

        If eventArgs.KeyCode = System.Windows.Forms.Keys.Up Or eventArgs.KeyCode = System.Windows.Forms.Keys.Down Then
            If spdFCUDetails_Sheet1.ActiveRowIndex < 4 Then
                spdFCUDetails_Sheet1.SetActiveCell(4, 0)
                spdFCUDetails_Sheet1.AddSelection(4, 0, 1, spdFCUDetails_Sheet1.ColumnCount)
            End If
        End If
    End Sub
    'UPGRADE_WARNING: イベント spdFCUDetails.LeaveCell に対するハンドラーの宣言が更新されました。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"' をクリックしてください。
    Private Sub spdFCUDetails_LeaveCell(ByVal EventSender As System.Object, ByVal eventArgs As FarPoint.Win.Spread.LeaveCellEventArgs) Handles spdFCUDetails.LeaveCell
        ' Only header rows 0 to 3 are refused; every row from 4 on can be entered.
        If FrmActivateFlag <> 1 Then Exit Sub

        GBLDebugTrace.ZZStart("frmMInpRoom:spdFCUDetails_LeaveCell")

        If 0 <= eventArgs.NewRow And eventArgs.NewRow < 4 Then
            eventArgs.Cancel = True
        End If
    End Sub
    'UPGRADE_WARNING: イベント spdFCUDetails.MouseUp に対するハンドラーの宣言が更新されました。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"' をクリックしてください。
    Private Sub spdFCUDetails_MouseUp(ByVal EventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles spdFCUDetails.MouseUp
        ' A mouse release on a header row snaps the cursor to row 4, column 0, in the same way as
        ' the arrow keys.
        GBLDebugTrace.ZZStart("frmMInpRoom:spdFCUDetails_MouseUp")

        If spdFCUDetails_Sheet1.ActiveRowIndex < 4 Then
            spdFCUDetails_Sheet1.SetActiveCell(4, 0)
            spdFCUDetails_Sheet1.AddSelection(4, 0, 1, spdFCUDetails_Sheet1.ColumnCount)
        End If
    End Sub

    'UPGRADE_WARNING: イベント spdMRoom.Change に対するハンドラーの宣言が更新されました。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"' をクリックしてください。
    Private Sub spdMRoom_Change(ByVal EventSender As System.Object, ByVal eventArgs As FarPoint.Win.Spread.ChangeEventArgs) Handles spdMRoom.Change
        ' Passes the changed column to EditRoomInf only once the form is active; errors are logged
        ' by TraceBack and go no further.
        On Error GoTo ErrorHandler

        GBLDebugTrace.ZZStart("frmMInpRoom:spdMRoom_Change")

        If FrmActivateFlag = 1 Then
            Call EditRoomInf(eventArgs.Column)
        End If
        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()
    End Sub
    'UPGRADE_WARNING: イベント spdMRoom.EditModeOff に対するハンドラーの宣言が更新されました。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"' をクリックしてください。
    Private Sub spdMRoom_EditModeOff(ByVal EventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles spdMRoom.EditModeOff
        ' After editing ends, spd_CRPress is run on the grid, and the IME is set for the column
        ' now active: on for column 2, the free-text column, and off everywhere else.
        On Error GoTo ErrorHandler

        GBLDebugTrace.ZZStart("frmMInpRoom:spdMRoom_EditModeOff")

        If FrmActivateFlag = 1 Then
            Call spdSub.spd_CRPress(Me.spdMRoom)

            'Free Text 列のIME制御
            If Me.spdMRoom_Sheet1.ActiveColumnIndex <> 2 Then
                Me.spdMRoom.ImeMode = System.Windows.Forms.ImeMode.Off
            Else
                Me.spdMRoom.ImeMode = System.Windows.Forms.ImeMode.On
            End If
        End If
        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()
    End Sub

    '2015/05/01 SPREAD日本語入力制御（ACE）
    Private Sub spdMRoom_PreviewKeyDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles spdMRoom.PreviewKeyDown

        ' The handler is declared with EventArgs and casts back to PreviewKeyDownEventArgs for the
        ' helper; only keys pressed in column 2 get IME handling.
        On Error GoTo ErrorHandler

        GBLDebugTrace.ZZStart("spdMRoom_PreviewKeyDown")

        If Me.spdMRoom_Sheet1.ActiveColumnIndex = 2 Then
            Call AppUtilForDotNet.gSpdPreviewKeyDownForIME(sender, CType(e, PreviewKeyDownEventArgs))
        End If

        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()
    End Sub

    'UPGRADE_WARNING: イベント spdMRoom.EditModeOn に対するハンドラーの宣言が更新されました。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"' をクリックしてください。
    Private Sub spdMRoom_EditModeOn(ByVal sender As Object, ByVal e As System.EventArgs) Handles spdMRoom.EditModeOn
        ' Applies the column-2 IME rule to EditingControl, the editor shown inside the cell,
        ' rather than to the spread itself.
        If Me.spdMRoom_Sheet1.ActiveColumnIndex <> 2 Then
            Me.spdMRoom.EditingControl.ImeMode = System.Windows.Forms.ImeMode.Off
        Else
            Me.spdMRoom.EditingControl.ImeMode = System.Windows.Forms.ImeMode.On
        End If
    End Sub

    'UPGRADE_WARNING: イベント spdMRoom.GotFocus に対するハンドラーの宣言が更新されました。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"' をクリックしてください。
    Private Sub spdMRoom_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles spdMRoom.GotFocus
        ' Repeats the column-2 IME rule when the grid gains focus, so the mode matches the active
        ' column before editing begins.
        If Me.spdMRoom_Sheet1.ActiveColumnIndex <> 2 Then
            Me.spdMRoom.ImeMode = System.Windows.Forms.ImeMode.Off
        Else
            Me.spdMRoom.ImeMode = System.Windows.Forms.ImeMode.On
        End If
    End Sub


End Class
