' Sets up and drives a room-input form whose layout depends on PVT_Itype: types 1–2 use the FCU
' detail grid, type 3 uses the ACP or ACPM grid depending on whether Syukei Mod 100 is at most 4
' or at least 5, and types 4–5 hide tab page 2 and the direction buttons. FormActivate loads room
' and zone data into shared fields such as ROOMDATA, fills the grids and sets FrmActivateFlag to 1
' only at its very end, which cmdSetti_Click checks before acting. The button handlers set a_Rkey,
' call the matching Compute routine to redo loads or units, and then clear the calculation flags.
' EditRoomInf checks one edited room cell and writes it back to ROOMDATA.
Partial Friend Class frmMInpRoom
    Inherits System.Windows.Forms.Form

    '///////////////////////////////////////////////////////////////

    'エラーフラグ

#Region "Windows フォーム デザイナー形式を使用"
#End Region

    '========================================================================================
    ' 内訳スプレッドの表示（GUR用）
    '========================================================================================
    Private Sub DispUchiwake1HouiGUR(ByRef grp1dt() As Single, ByRef qmg(,) As Integer)
        ' Fills frmMUchiwake's spread from grp1dt and qmg. It zeroes rows 3–5, fixes the area and
        ' air-volume text, shows rows 6–9, puts per-column sums of qmg into row 9 and then greys
        ' out some of those columns.
        Dim i As Short
        Dim j As Short
        Dim str As String
        Dim ss As Single
        Dim kk As Short

        GBLDebugTrace.ZZEnt("DispUchiwake1HouiGUR")

        With frmMUchiwake
            .spdUciwake.SuspendLayout()
            With .spdUciwake_Sheet1

                '//***** スプレッドクリア
                For i = 1 To 10
                    ' Columns 2 to 11 of rows 3–5 are reset, so nothing from an earlier display
                    ' remains.
                    .Cells(3, i + 1).Text = "0"
                    .Cells(4, i + 1).Text = "0"
                    .Cells(5, i + 1).Text = "0"
                Next

                '//***** 床面積,給気量 [m2]  [m3h]
                str = Strf_.strform(0, 6, 1) & " ㎡" ' 計算していない
                .Cells(3, 1).Text = str
                str = Strf_.strform(0, 6, 0) & " m3/h"
                .Cells(4, 1).Text = str
                str = "-----"
                .Cells(5, 1).Text = str

                '//***** 外皮内壁負荷の行を表示
                For i = 7 To 10
                    .SetRowVisible(i - 1, True)
                Next

                '********** 内壁の内訳も手動の
                For i = 1 To 10
                    ' Maps column i to a qmg row: i 1–4 read rows 1–4 and i 5–10 read rows 7–12,
                    ' so qmg rows 5 and 6 never appear here; for example i=5 reads kk=7.
                    kk = i
                    If i >= 5 Then
                        kk = i + 2
                    End If
                    ss = 0
                    ' Each cell holds the sum of qmg(kk,6) through qmg(kk,10).
                    For j = 1 To 5
                        ss = ss + qmg(kk, j + 5)
                    Next
                    .Cells(9, i + 1).Text = Strf_.strform(ss, 6, 0)
                Next
                ' SetRowVisible takes a 0-based index, so this hides row 10, the one after the
                ' four rows shown above.
                .SetRowVisible(11 - 1, False)

                ' These blanks overwrite the sums just written for i 5–8 and i 10; only the sums
                ' for i 1–4 and i 9 stay visible.
                .Cells(9, 6, 9, 9).Text = ""
                .Cells(9, 11).Text = ""

                .Cells(9, 6, 9, 9).BackColor = System.Drawing.Color.FromArgb(128, 128, 128)
                .Cells(9, 11).BackColor = System.Drawing.Color.FromArgb(128, 128, 128)

                '//***** 積上げ計算時 & 風量計算時の表示 Enabled
                ss = Round.AROUND(grp1dt(6), 1)
                .Cells(9, 1).Text = Strf_.strform(ss, 6, 0) & " m3/h"

                '//***** 外皮全負荷[W] & 全風量[m3h] => Disabled
                .Cells(11, 0).Text = "全ＴＨ"

            End With
            .spdUciwake.ResumeLayout()
        End With

        GBLDebugTrace.ZZExit("DispUchiwake1HouiGUR")
    End Sub

    Private Sub cmdUchiwake_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdUchiwake.Click
        Dim i, j, cnt, k As Short
        Dim ch As String
        Dim str As String
        On Error GoTo SysError

        GBLDebugTrace.ZZStart("frmMInpRoom:cmdUchiwake_Click")

        ' The dialog is loaded and hidden so its combo can be filled before ShowDialog opens it
        ' modally at the end.
        frmMUchiwake.FormLoad()
        frmMUchiwake.Hide()
        frmMUchiwake.cboHOUI.Items.Clear()
        For i = 1 To 5
            ' Direction 1 always gets an entry; directions 2–5 get one only when column 2 of their
            ' zone-grid row (i-1) is unlocked.
            If i = 1 Or (i > 1 And spdMZone_Sheet1.Cells(i - 1, 2).Locked = False) Then

                j = i
                If j <> 1 Then
                    ch = ""  '//*** 重複する方位の記号を求める
                    ' Collects the symbol of every direction k whose Zone(k).UseNo equals
                    ' direction j's code in grp4dt, so the label lists the directions merged into
                    ' j.
                    For k = 2 To 5
                        If Zone(k).UseNo = grp4dt(1, j) Then
                            ch = ch & "+ " & RTrim(Strf_.MidDelim(gblAce.GBL_HouiKigou, grp4dt(1, k) + 1)) & " "
                        End If
                    Next
                End If

                ' MidDelim is called with the direction code plus 1, the same offset used wherever
                ' GBL_HouiKigou is read in this form.
                str = "方位［" & RTrim(Strf_.MidDelim(gblAce.GBL_HouiKigou, grp4dt(1, j) + 1)) & "］の負荷の内訳"
                If ch <> "" Then str = str & " ( " & ch & ")"
                frmMUchiwake.cboHOUI.Items.Add(CObj(str))
            End If
        Next i

        ' The outside-air entry is always added after the direction entries, so it is the last
        ' item in the combo.
        If PVT_IsMPacGUnitR Then
            '外気処理機が含まれている時は、外気に対する内訳要素を追加する
            '###MOD 1996/03/15
            str = "[外気]の負荷の内訳"
            frmMUchiwake.cboHOUI.Items.Add(CObj(str))
        End If

        ' Selecting the first item and calling DispUchiwakeChange(1) fills the breakdown before
        ' the dialog appears.
        frmMUchiwake.cboHOUI.SelectedIndex = 0
        DispUchiwakeChange(1)
        frmMUchiwake.ShowDialog()

        Exit Sub
' On an error the call is traced and the dialog is not shown.
SysError:
        GBLDebugTrace.TraceBack()
    End Sub

    Private Sub cmdUNDELHOUI_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdUNDELHOUI.Click
        Dim TBuf(3) As String
        Dim Tbootom As Short
        Dim cnt As Short
        Dim cnt1, cnt2, cnt3 As Short
        Dim ichi, saidai As Short
        Dim str As String
        Dim FlagOK As Boolean
        Dim FUKA_RESULT As Short
        Dim frm As Short
        Dim X As Short
        Dim Y As Short
        On Error GoTo SysError

        GBLDebugTrace.ZZStart("frmMInpRoom:cmdUNDELHOUI_Click")

        ' The form is disabled while the dialog is open and enabled again on both the normal and
        ' the error exit.
        Me.Enabled = False
        cnt1 = 0
        cnt2 = 0
        ' Counts directions 2–5 that exist (code other than -1): cnt1 counts those with UseNo of
        ' 90 or more, and cnt2 counts those with UseNo from 1 to 16.
        For cnt = 2 To 5
            If grp4dt(1, cnt) <> -1 Then
                If Zone(cnt).UseNo >= 90 Then
                    cnt1 = cnt1 + 1
                Else
                    If Zone(cnt).UseNo >= 1 And Zone(cnt).UseNo <= 16 Then
                        cnt2 = cnt2 + 1
                    End If
                End If
            End If
        Next cnt
        ' The listed slots run from cnt1+2 to cnt1+cnt2+1, so the merged directions are taken to
        ' sit right after the standalone ones; for example cnt1=2 and cnt2=1 give the single slot
        ' 4.
        ichi = cnt1 + 2
        saidai = cnt1 + cnt2 + 1
        cnt3 = -1
        For cnt = ichi To saidai
            ' Each entry names the direction and the direction its UseNo points to; cnt3 ends as
            ' the last index used, or -1 when there are none.
            str = Strf_.MidDelim(gblAce.GBL_HouiKigou, grp4dt(1, cnt) + 1) & " （" & Strf_.MidDelim(gblAce.GBL_HouiKigou, Zone(cnt).UseNo + 1) & "に含まれています）"
            cnt3 = cnt3 + 1
            TBuf(cnt3) = str
        Next cnt
        'フォームロード
        frmMUndelGaihi.FormLoad()
        frmMUndelGaihi.Hide()
        frmMUndelGaihi.SetArg(TBuf, cnt3)
        frmMUndelGaihi.ShowDialog()
        frmMUndelGaihi.GetArg(frm, FlagOK)
        ' frm is a 0-based pick from the list, so adding ichi turns it back into a direction slot;
        ' a pick below 0 fails the check below and nothing is restored.
        Tbootom = frm + ichi
        frmMUndelGaihi.Close()
        If FlagOK = True And Tbootom >= ichi Then
            ' After MoveFuka moves the chosen slot back, a_Rkey 13 is set before the loads are
            ' computed again.
            MoveFuka(PVT_Itype, 2, Tbootom, 2, MaxG, Area, Zone, qm, grp1dt, grp3dt, grp4dt, SKATA, qmo, qmg, a_Rkey)
            a_Rkey = 13
            ' After a restore, the loads are recomputed with the routine for this equipment type.
            ' Syukei Mod 100 values below 1 leave type 3 without a recompute.
            Select Case PVT_Itype
                Case 1 To 2
                    ' X and Y are never assigned in this handler, so both are passed as 0.
                    FUKA_RESULT = ComputeFCU(X, Y)
                Case 3
                    Select Case (gblAce.GBL_KEITOU.Syukei Mod 100)
                        Case 1 To 4
                            FUKA_RESULT = ComputeACP(X, Y)

                        Case Is >= 5
                            FUKA_RESULT = ComputeACPM(X, Y)

                    End Select
            End Select
            SanteiFlagClearAll()
            ' The delete and restore buttons are re-evaluated because the restore changed the zone
            ' counts.
            MoveFukaEnabled(MaxG, Zone, grp4dt)
        End If
        Me.Enabled = True

        Exit Sub
SysError:
        GBLDebugTrace.TraceBack()
        Me.Enabled = True
    End Sub

    '-------------------------------------------------------------------------------
    '　機能：設置形ボタンクリック
    '　　　　選択されている方位の空調機器の設置形を設定し、機器を選び直す
    '-------------------------------------------------------------------------------
    Private Sub cmdSetti_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetti.Click
        Dim ig2 As Short
        Dim lcond As Boolean
        Dim FUKA_RESULT As Short

        ' FormActivate keeps the flag at 0 until its last step, so clicks made while the form is
        ' still being built are ignored.
        If FrmActivateFlag <> 1 Then Exit Sub

        On Error GoTo SysError

        GBLDebugTrace.ZZStart("frmMInpRoom:cmdSetti_Click")

        ' Zone rows follow the zone numbers, so grid row 0 is zone 1, as in spdMZone_ChangeEvent.
        ig2 = spdMZone_Sheet1.ActiveRowIndex + 1
        ' Only a row that shows a unit has its 台数 cell (column 10) unlocked.
        If ig2 > PVT_GRows OrElse spdMZone_Sheet1.Cells(ig2 - 1, 10).Locked Then
            lblMessageArea.Text = "先に設置形を設定するための方位を選択してください。 "
            Beep()
            Exit Sub
        End If

        ' The equipment is selected again only when the InpCtrl routine sets lcond to True.
        lcond = False
        Select Case PVT_Itype
            Case 1, 2
                Call InpCtrl_FCU設置形(ig2, lcond)
            Case 3
                If (gblAce.GBL_KEITOU.Syukei Mod 100) <= 4 Then
                    Call InpCtrl_ACP設置形(ig2, lcond)
                Else
                    Call InpCtrl_ACPMT設置形(ig2, lcond)
                End If
        End Select

        If lcond = True Then
            ' Key 21 keeps the load split; only the units are selected again and shown.
            a_Rkey = 21
            Select Case PVT_Itype
                Case 1, 2
                    ' Unlike the restore handler, the active zone row ig2 is passed, so the
                    ' recompute targets that row.
                    FUKA_RESULT = ComputeFCU(0, ig2)
                Case 3
                    If (gblAce.GBL_KEITOU.Syukei Mod 100) <= 4 Then
                        FUKA_RESULT = ComputeACP(0, ig2)
                    Else
                        FUKA_RESULT = ComputeACPM(0, ig2)
                    End If
            End Select
            '算定フラグの初期化
            Call SanteiFlagClearAll()
        End If

        Exit Sub
SysError:
        GBLDebugTrace.TraceBack()
    End Sub

    Public Sub FormActivate()
        Dim ConrolSheet_num As Short
        Dim RetFlag As Short
        Dim cnt As Short
        On Error GoTo SysError

        GBLDebugTrace.ZZStart("frmMInpRoom:Activate")

        '//***** 初期設定
        FrmActivateFlag = 0
        PVT_LastCond = -1

        '###88 上書き禁止 10/21

        frmACE.Enabled_NO_OVERWRITE()

        '//***** スプレッドクリア
        spdMZone_Sheet1.ClearRange(0, 0, spdMZone_Sheet1.RowCount, spdMZone_Sheet1.ColumnCount, True)

        '//***** タブクリア
        For cnt = 0 To 2
            ' All three control sheets are disabled, then only the previously used tab is enabled
            ' again and selected.
            ControlSheet(cnt).Enabled = False
        Next cnt
        ControlSheet(iiiPreviousTab).Enabled = True
        TabMinp.SelectedIndex = iiiPreviousTab

        '//***** 計画名，表題の表示
        stbHeading(0).Items(1).Text = gblAce.GBL_KEITOU.Kigou
        stbHeading(0).Items(3).Text = gblAce.GBL_KEITOU.Meisyou

        '###24
        cmdDELHOUI.Visible = False
        cmdUNDELHOUI.Visible = False
        _tabPageManager.ChangeTabPageVisible(2, True)
        '//***** 内部負荷,外気負荷か?

        If PVT_Itype <= 2 Then '//*** 内部負荷
            '//***** スプレッド表示区分を反転...Disible
            With spdACPDetails
                .Visible = False
            End With
            spdACPMDetails.Visible = False
            picUNIT(6).Visible = False
            With spdFCUDetails
                .Visible = True
            End With
            fraFCU.Visible = True
            lblACPKind.Visible = False

        Else '//*** 外気負荷
            fraFCU.Visible = False

        End If

        If PVT_Itype = 3 Then
            lblACPKind.Visible = True

            ' Type 3 splits again: Syukei Mod 100 below 5 shows the ACP grid, and anything else
            ' shows the ACPM grid together with picUNIT(6).
            If gblAce.GBL_KEITOU.Syukei Mod 100 < 5 Then
                '//***** スプレッド表示区分を反転...Disible
                With spdFCUDetails
                    .Visible = False
                End With
                spdACPMDetails.Visible = False
                picUNIT(6).Visible = False
                With spdACPDetails
                    .Visible = True
                    'DPI(Visualstyle)対策 2006/08/29
                    If DPIUtil.IsDPIChanged = True Then
                        ' 縦幅を1行分拡張
                        .SetBounds(0, 0, 0, .Height + 1, BoundsSpecified.Height)
                    End If
                    'DPI対策 end
                End With
            Else
                '//***** スプレッド表示区分を反転...Disible
                With spdFCUDetails
                    .Visible = False
                End With
                spdACPDetails.Visible = False
                With spdACPMDetails
                    .Visible = True
                    'DPI(Visualstyle)対策 2006/08/29
                    If DPIUtil.IsDPIChanged = True Then
                        ' 縦幅を1行分拡張
                        .SetBounds(0, 0, 0, .Height + 2, BoundsSpecified.Height)
                    End If
                    'DPI対策 end
                End With
                picUNIT(6).Visible = True
                picUNIT(6).BringToFront()

            End If
        End If

        ' Types 4 and 5 hide tab page 2, which was made visible above.
        If PVT_Itype = 4 Or PVT_Itype = 5 Then
            _tabPageManager.ChangeTabPageVisible(2, False)
        End If


        Init_spdMZone()

        '//***** 相対湿度
        With cboSuion(0)
            .Items.Clear()
            ' With OndosaFlag only "7" is offered; otherwise "5", "6" and "7" are offered and
            ' index 2 selects "7", so both lists start at "7".
            If gblAce.GBL_KEITOU.OndosaFlag Then
                .Items.Add(CObj("7"))
                .SelectedIndex = 0
            Else
                .Items.Add(CObj("5"))
                .Items.Add(CObj("6"))
                .Items.Add(CObj("7"))
                .SelectedIndex = 2
            End If


        End With


        With cboSuion(1)
            .Items.Clear()
            .Items.Add(CObj("45"))
            .Items.Add(CObj("50"))
            .Items.Add(CObj("55"))
            .Items.Add(CObj("60"))
            .Items.Add(CObj("65"))
            ' Index 2 selects "55" from the five humidity values.
            .SelectedIndex = 2
        End With

        '//***** 内部負荷,外気負荷によって表示部分を選ぶ
        Select Case PVT_Itype
            Case 1 To 2            '*** 内部負荷のとき
                cmdSyousai.Visible = False
                cmdDELHOUI.Visible = True
                cmdUNDELHOUI.Visible = True
                cmdSetti.Visible = True
                AceMInpRoom.GetACU_RoomData(ROOMDATA, ROOMZONE, FCUDATA)
                Init_spdFCUDetails()
                Editzone_Disp1(PVT_Itype, 0, ROOMDATA)
                ConrolSheet_num = InpCtrl_EDTZONE1(PVT_Itype, RetFlag)
            Case 3                 '*** 外気負荷-空調機のとき
                cmdSyousai.Visible = True
                cmdSetti.Visible = True
                If (gblAce.GBL_KEITOU.Syukei Mod 100) <= 4 Then
                    cmdDELHOUI.Visible = True
                    cmdUNDELHOUI.Visible = True
                    AceMInpRoom.GetACP_RoomData(ROOMDATA, ROOMZONE, ACPDATA)
                    Init_spdACPDetails()
                    Editzone_Disp1(PVT_Itype, 0, ROOMDATA)
                    ConrolSheet_num = InpCtrl_EDTZONE2(PVT_Itype, RetFlag)
                Else
                    ' 2013/02/05 ダウンサイジング対応 AHU No92
                    cmdDELHOUI.Visible = True
                    cmdUNDELHOUI.Visible = True
                    AceMInpRoom.GetACPM_RoomData(ROOMDATA, ROOMZONE, ACPMDATA)
                    Init_spdACPMDetails()
                    Editzone_Disp1(PVT_Itype, 0, ROOMDATA)
                    ConrolSheet_num = EDTZONE_MT(PVT_Itype, RetFlag)
                    ' 2013/02/05 ダウンサイジング対応 AHU No92 end
                End If
            Case 4, 5              '*** 外気負荷-全熱おおよそのとき
                cmdSyousai.Visible = False
                cmdDELHOUI.Visible = False
                cmdUNDELHOUI.Visible = False
                cmdSetti.Visible = False
                AceMInpRoom.GetACT_RoomData(ROOMDATA, ROOMZONE, ACTDATA)
                Editzone_Disp1(PVT_Itype, 0, ROOMDATA)
                EDTZONE_UT(PVT_Itype, RetFlag)
        End Select

        ' 室内条件・ゾーン内容表示
        DispRoomData()

        ' The result of spd_LeaveCell replaces the earlier value; a negative result moves the
        ' active cell to row 0, column 2 of the zone grid.
        ConrolSheet_num = spdSub.spd_LeaveCell(spdMZone, 1, 1, 2, 1)
        If ConrolSheet_num < 0 Then
            spdMZone_Sheet1.SetActiveCell(0, 2)
        End If

        ' 制御スプレッド再表示
        Resize_Renamed()

        ' Pending window messages are handled before the main window is enabled and focus is set.
        System.Windows.Forms.Application.DoEvents()

        frmACE.MDIEnabled = True

        If iiiPreviousTab = 0 Then
            ' キーボードフォーカスのセット
            TabMinp.Focus()
        End If

        FrmActivateFlag = 1

        lblMessageArea.Text = vbNullString
        Exit Sub
SysError:
        GBLDebugTrace.TraceBack()
        ' The main window is enabled again on the error path as well, but FrmActivateFlag stays 0
        ' there, so cmdSetti_Click keeps ignoring clicks.
        frmACE.MDIEnabled = True
    End Sub

    ''' <summary>
    ''' ikno is the 0-based column of row 0 in spdMRoom; the cases below use ikno+1. Any rejected
    ''' value puts the previous ROOMDATA value back into the cell and sets PVT_SpdError.
    ''' </summary>
    Private Sub EditRoomInf(ByRef ikno As Integer)
        Dim X As String
        Dim S As String
        Dim k As Short
        Dim kk As Double, KK1 As Double

        GBLDebugTrace.ZZEnt("EditRoomInf")
        X = spdMRoom_Sheet1.Cells(0, ikno).Text

        '階記号 2002/10/22 (From Here)
        Select Case ikno + 1

            Case 1   '階記号
                ' The floor symbol is left-trimmed and padded or cut to exactly 2 characters, so
                ' "3" becomes "3 " before the check.
                S = Microsoft.VisualBasic.Left(LTrim(X) & "  ", 2)
                CheckRoomKaiKigou(S, k)

                If k = 0 Then
                    ROOMDATA.ROOM.Kai = S
                    'タイトル内容表示
                    stbHeading(1).Items(1).Text = ROOMDATA.ROOM.Kai
                    PVT_SpdError = False
                Else
                    lblMessageArea.Text = "階を入力してください。"
                    spdMRoom_Sheet1.Cells(0, ikno).Text = ROOMDATA.ROOM.Kai
                    Beep()
                    PVT_SpdError = True
                End If


            Case 2   '室記号
                ' The room symbol is padded or cut to 6 characters in the same way before the
                ' duplicate check.
                S = Microsoft.VisualBasic.Left(LTrim(X) & "      ", 6)
                ' 室記号重複チェック
                CheckDupRoomKigou(S, k)

                If k = 0 Then
                    'データセット
                    ROOMDATA.ROOM.Kigou = S
                    'タイトル内容表示
                    stbHeading(1).Items(3).Text = ROOMDATA.ROOM.Kigou
                    PVT_SpdError = False
                Else
                    ' k -1 and -2 give their own messages; any other nonzero k leaves ROOMDATA,
                    ' the cell and PVT_SpdError unchanged.
                    If k = -1 Then
                        lblMessageArea.Text = "室記号を入力してください。"
                        Beep()
                        PVT_SpdError = True
                        spdMRoom_Sheet1.Cells(0, ikno).Text = ROOMDATA.ROOM.Kigou
                    ElseIf k = -2 Then
                        lblMessageArea.Text = "「" + S + "」は同一の室記号が既に存在します、再入力してください。"
                        spdMRoom_Sheet1.Cells(0, ikno).Text = ROOMDATA.ROOM.Kigou
                        Beep()
                        PVT_SpdError = True
                    End If
                End If


            Case 3
                ' The name is cut to 20 bytes by MidB and written back, so the cell shows the
                ' shortened text.
                S = AppUtilForDotNet.MidB(X, 1, 20)
                ROOMDATA.ROOM.Meisyou = S
                'タイトル内容表示
                stbHeading(1).Items(5).Text = ROOMDATA.ROOM.Meisyou
                spdMRoom_Sheet1.Cells(0, ikno).Text = S
                PVT_SpdError = False

            Case 4
                ' Area is held between 0.1 and 9999.9 (0.05 becomes 0.1 and 12000 becomes 9999.9),
                ' and volume is recomputed from it; for example 20.0 × 2.7 gives 54.0 in column 5.
                kk = CDbl(Strf_.ChgVal(X))
                If kk < 0.1 Then kk = 0.1
                kk = Round.DROUND(kk, 10)
                If kk > 9999.9 Then kk = 9999.9
                spdMRoom_Sheet1.Cells(0, 3).Text = Strf_.strform(kk, 8, 1)
                ROOMDATA.ROOM.MENSEKI = kk
                KK1 = ROOMDATA.ROOM.MENSEKI * ROOMDATA.ROOM.TAKASA
                ROOMDATA.ROOM.Youseki = Round.DROUND(KK1, 10)
                spdMRoom_Sheet1.Cells(0, 5).Text = Strf_.strform(ROOMDATA.ROOM.Youseki, 8, 1)
                PVT_SpdError = False

            Case 5
                ' Height is held between 0.01 and 99.99, shown with two decimals, and the volume
                ' is recomputed the same way as for the area.
                kk = CDbl(Strf_.ChgVal(X))
                If kk < 0.01 Then kk = 0.01
                kk = Round.DROUND(kk, 100)
                If kk > 99.99 Then kk = 99.99
                spdMRoom_Sheet1.Cells(0, 4).Text = Strf_.strform(kk, 6, 2)
                ROOMDATA.ROOM.TAKASA = kk
                KK1 = ROOMDATA.ROOM.MENSEKI * ROOMDATA.ROOM.TAKASA
                ROOMDATA.ROOM.Youseki = Round.DROUND(KK1, 10)
                spdMRoom_Sheet1.Cells(0, 5).Text = Strf_.strform(ROOMDATA.ROOM.Youseki, 8, 1)
                PVT_SpdError = False

        End Select 'END 2002/10/22 (To Here)

        GBLDebugTrace.ZZExit("EditRoomInf")
    End Sub
    '//========================================================================================
    '// 火打ち(削除,追加)時の処理
    '//========================================================================================
    Private Sub MoveFukaEnabled(ByRef MaxG As Short, ByRef Zone() As typAcz.ZoneInfRec, ByRef grp4dt(,) As Short)

        Dim cnt As Short
        Dim cnt1 As Short
        Dim cnt2 As Short

        GBLDebugTrace.ZZEnt("MoveFukaEnabled")

        cnt1 = 0
        cnt2 = 0
        ' Uses the same counting as the restore handler: cnt1 counts existing directions with
        ' UseNo of 90 or more, and cnt2 counts those with UseNo from 1 to 16.
        For cnt = 2 To 5
            If grp4dt(1, cnt) <> -1 Then
                If Zone(cnt).UseNo >= 90 Then
                    cnt1 = cnt1 + 1
                Else
                    If Zone(cnt).UseNo >= 1 And Zone(cnt).UseNo <= 16 Then
                        cnt2 = cnt2 + 1
                    End If
                End If
            End If
        Next cnt

        ' Delete needs at least two standalone directions, and restore needs at least one merged
        ' direction; for example cnt1=1 and cnt2=0 disable both buttons and then hide them.
        If (cnt1 < 2) Then
            cmdDELHOUI.Enabled = False
        Else
            cmdDELHOUI.Enabled = True
        End If

        If (cnt2 = 0) Then
            cmdUNDELHOUI.Enabled = False
        Else
            cmdUNDELHOUI.Enabled = True
        End If

        '削除,追加がひとつもできなかった場合は,ふたつを非表示にする
        If (cnt1 < 2 And cnt2 = 0) Then
            cmdDELHOUI.Visible = False
            cmdUNDELHOUI.Visible = False
        Else
            cmdDELHOUI.Visible = True
            cmdUNDELHOUI.Visible = True
        End If

        GBLDebugTrace.ZZExit("MoveFukaEnabled")
    End Sub

    '//========================================================================================
    '  スプレッド初期値設定
    '//========================================================================================
    Private Sub Init_spdMZone()
        Dim i As Integer()

        ReDim i(12)

        Me.spdMZone.SuspendLayout()

        '黄色
        spdMZone_Sheet1.LockBackColor = System.Drawing.ColorTranslator.FromOle(8454143)
        ' Cell (5,0) uses the same color as locked cells.
        spdMZone_Sheet1.Cells(5, 0).BackColor = spdMZone_Sheet1.LockBackColor

        Me.spdMZone.ResumeLayout()

        ' picUNIT(0) is brought in front of the zone grid after its setup.
        picUNIT(0).BringToFront()

    End Sub

    Private Sub Init_spdACPDetails()
        spdACPDetails.SuspendLayout()

        ' Rows 0–3 across all columns and columns 0–5 of row 9 get the system control color.
        spdACPDetails_Sheet1.Cells(0, 0, 3, spdACPDetails_Sheet1.ColumnCount - 1).BackColor = System.Drawing.SystemColors.Control
        '//***** 機器 - 風量 網掛け
        spdACPDetails_Sheet1.Cells(9, 0, 9, 5).BackColor = System.Drawing.SystemColors.Control

        spdACPDetails.ResumeLayout()

    End Sub
    Private Sub Init_spdACPMDetails()
        '///////////////////////////////////////////////////////////////////////////////////
        '削減 2006/05/08
        '///////////////////////////////////////////////////////////////////////////////////
        spdACPMDetails.SuspendLayout()

        With spdACPMDetails_Sheet1


            .Cells(0, 0, 3, .ColumnCount - 1).BackColor = System.Drawing.SystemColors.Control

            ' The last row, columns 0–4, is shaded, and when PVT_IsMPacGUnitR is set the row above
            ' it is labeled as outside air in column 0.
            .Cells(.RowCount - 1, 0, .RowCount - 1, 4).BackColor = System.Drawing.SystemColors.Control

            If PVT_IsMPacGUnitR Then
                .Cells(.RowCount - 2, 0).Text = "外気"
            End If
        End With

        spdACPMDetails.ResumeLayout()
    End Sub


End Class
