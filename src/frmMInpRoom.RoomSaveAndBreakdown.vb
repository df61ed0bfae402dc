' Saves the room being edited and shows its load details inside the room input form. The OK
' handler first rebuilds the work arrays with WorkDTSet. It then sets or clears the per-zone and
' GBL_KEITOU selection flags according to the equipment type, and for type 3 passes every selected
' room through GetRoom, which can only clear those flags. Last, it stores the room in the data set
' that matches the type. The detail handler turns the active row of the ACP or ACPM grid into an
' ACEMP call, and DispUchiwake1Houi writes one zone's load breakdown into the frmMUchiwake grid.
' The last two digits of GBL_KEITOU.Syukei choose between the ACP and ACPM variants throughout.
Partial Friend Class frmMInpRoom
	Inherits System.Windows.Forms.Form

    '-------------------------------------------------------------------------------
    '　機能：室設定ボタンクリック
    '-------------------------------------------------------------------------------
    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click

        ' Commits the edited room: rebuilds the work data, updates selection flags according to
        ' PVT_Itype, writes the room into that type's data set, marks the document modified and
        ' closes the dialog. Any error jumps to the handler, which only traces, so the later
        ' steps, including setting END_INPROOM, are skipped.
        On Error GoTo ErrorHandler

        GBLDebugTrace.ZZStart("frmMInpRoom:cmdOK_Click")

        ' A pending spreadsheet error uses up this click: the flag is cleared and focus goes back
        ' to the grid, so the next click proceeds normally.
        If PVT_SpdError Then
            PVT_SpdError = False
            spdMRoom.Focus()
            Exit Sub
        End If
        PVT_LastCond = 1
        Application.DoEvents()
        GBLDebugTrace.ZZTimerMsg(0, "frmMInpRoom:cmdOK_Click 1")


        ' WorkDTSet must run first, because the flag checks and the Set*_RoomData calls below read
        ' ROOMZONE and ROOMDATA as it leaves them.
        Call WorkDTSet(PVT_Itype, ROOMDATA, ROOMZONE, Zone, qm, grp1dt, grp3dt, grp4dt)

        Select Case PVT_Itype
            Case 1, 2
                '計算対象系統フラグON
                For i As Short = 0 To 4
                    ' VB's And does not short-circuit, so ChkSanteiTaishou is called even for
                    ' unused zones (DirectNo = -1). Only zones that pass both tests have their
                    ' flag written; the others keep their current value.
                    If Not (ROOMZONE.Zone(i).DirectNo = -1) And ChkSanteiTaishou(ROOMZONE.Zone(i)) Then
                        ' In SDU mode with type 1, the zone flag follows PVT_ISSDUSantei (1 when
                        ' on, 0 when off) instead of being forced to 1.
                        If (gblIsSDU = True And PVT_Itype = 1) Then
                            ROOMZONE.SenteiFlag(i) = IIf(PVT_ISSDUSantei = True, 1, 0)
                        Else
                            ROOMZONE.SenteiFlag(i) = 1
                        End If

                    End If
                Next i


                ' Saving a type 1 or 2 room always clears the system-level selection flag.
                GBL_KEITOU.SenteiFlag = 0
                SetACU_RoomData(ROOMDATA, ROOMZONE, FCUDATA)


            Case 3
                ' jCnt becomes 1 when any used, eligible zone of this room still has SenteiFlag 0.
                ' It also becomes 1 in GU-R mode when the room's GU flag is 0 and
                ' ChkSanteiTaishouGUR accepts the room.
                Dim jCnt As Short = 0
                For i As Short = 0 To 4
                    If Not (ROOMZONE.Zone(i).DirectNo = -1) And ROOMZONE.SenteiFlag(i) = 0 And ChkSanteiTaishou(ROOMZONE.Zone(i)) Then
                        jCnt = 1
                        Exit For
                    End If
                Next i
                If PVT_IsMPacGUnitR And ROOMZONE.SenteiFlagGU = 0 And ChkSanteiTaishouGUR(ROOMDATA) Then
                    jCnt = 1
                End If
                Dim IsPacGaichoki As Boolean = gblIsPacGaichoKi(GBL_KEITOU)
                ' The system flag can be set only when nothing is pending and none of the
                ' Gaichoki, GU-R or GU-K modes apply. Otherwise it is cleared together with the
                ' flags of the active mode.
                If jCnt = 0 And Not IsPacGaichoki And PVT_IsMPacGUnitR = False And PVT_IsMPacGUnitK = False Then
                    ' For example, Syukei 20103 gives 3, which is at most 4, so SenteiFlag becomes
                    ' 1. Syukei 20105 gives 5, which clears SenteiFlag, MultiFlag and
                    ' SenteiFlagGU.
                    If CInt(GBL_KEITOU.Syukei Mod 100) <= 4 Then
                        GBL_KEITOU.SenteiFlag = 1
                    Else
                        GBL_KEITOU.SenteiFlag = 0
                        GBL_KEITOU.MultiFlag = 0
                        GBL_KEITOU.SenteiFlagGU = 0
                    End If
                Else
                    GBL_KEITOU.SenteiFlag = 0
                    If IsPacGaichoki Then
                        GBL_KEITOU.MultiFlag = 0
                        GBL_KEITOU.GaichokiFlag = 0
                    End If
                    If PVT_IsMPacGUnitR Or PVT_IsMPacGUnitK Then
                        GBL_KEITOU.MultiFlag = 0
                        GBL_KEITOU.SenteiFlagGU = 0
                    End If
                End If
                ' Each room slot from 1 to GBL_SelRoomNum is checked by GetRoom after the decision
                ' above. GetRoom only ever sets flags to 0, so another room can revoke a flag set
                ' here but never grant one.
                Dim startroom As Short = gblAce.GBL_SelRoomNum
                For ResourceIden As Short = 1 To startroom
                    GetRoom(ResourceIden)
                Next

                ' The same Syukei Mod 100 split decides whether the room goes to ACPDATA or to
                ' ACPMDATA.
                If CInt(GBL_KEITOU.Syukei Mod 100) <= 4 Then
                    SetACP_RoomData(ROOMDATA, ROOMZONE, ACPDATA)
                Else
                    SetACPM_RoomData(ROOMDATA, ROOMZONE, ACPMDATA)
                End If

            Case 4
                SetACT_RoomData(ROOMDATA, ROOMZONE, ACTDATA)

        End Select

        GBLDebugTrace.ZZTimerMsg(0, "frmMInpRoom:cmdOK_Click 2")

        ' These steps run for every type, after the type-specific save, so the document is marked
        ' changed and the room list is told to refresh.
        GBL_Appli.GetActiveDocument().ModifiedFlag = True

        '表示更新フラグ
        frmMSelRoom.ThisRenewFlag = 1

        Me.Hide()

        'モードレス･ダイアログから使用された時は、メニュー項目を使用可にする
        frmACE.Enabled_NO_OVERWRITE()


        ' END_INPROOM is set only on this successful path.
        END_INPROOM = True

        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()
    End Sub
    '-------------------------------------------------------------------------------
    '　機能：DPLOAD 室データのセット
    '-------------------------------------------------------------------------------
    Private Sub GetRoom(ByRef NoRm As Short)

        ' Checks one room slot against the system flags. When the slot is selected, its record is
        ' read with RdWtRoom. A negative result ends the method at once and skips every check
        ' below. Other rooms (a different ZoneRecNo) that still have a pending eligible zone, or a
        ' pending GU flag in GU-R mode, clear the system SenteiFlag and the Gaichoki or GU-K
        ' flags.
        Dim ACNNo As Short

        Dim i As Short

        Dim FCUROOM As typAcr.RoomConditionRec

        Dim FCUZONE As typAcz.RoomZoneRec
        Dim r As Short

        GBLDebugTrace.ZZEnt("GetRoom")

        ACNNo = 0

        FCUROOM.Initialize()
        FCUZONE.Initialize()

        '１室読込


        If gblAce.GBL_SELROOM(NoRm).SelFlag = 1 Then
            r = RdWtRoom(1, 11, ACNNo, gblAce.GBL_SELROOM(NoRm).RecNo, FCUROOM, FCUZONE)
            If r < 0 Then
                ACNNo = r
                GoTo L_EXIT
            End If
            ' The room being edited is recognised by its ZoneRecNo and skipped here, since
            ' cmdOK_Click already tested its in-memory ROOMZONE.
            If Not (ROOMDATA.ZoneRecNo = FCUROOM.ZoneRecNo) Then

                Dim jCnt As Short = 0
                For i = 0 To 4
                    If Not (FCUZONE.Zone(i).DirectNo = -1) And FCUZONE.SenteiFlag(i) = 0 And ChkSanteiTaishou(FCUZONE.Zone(i)) Then
                        jCnt = 1
                        Exit For
                    End If
                Next
                If PVT_IsMPacGUnitR And FCUZONE.SenteiFlagGU = 0 And ChkSanteiTaishouGUR(FCUROOM) Then
                    jCnt = 1
                End If
                If jCnt = 1 Then
                    GBL_KEITOU.SenteiFlag = 0
                    If gblIsPacGaichoKi(GBL_KEITOU) Then
                        GBL_KEITOU.GaichokiFlag = 0
                    End If
                    ' The GU flag is cleared under GU-K mode, while the pending test above uses
                    ' GU-R mode.
                    If PVT_IsMPacGUnitK Then
                        GBL_KEITOU.SenteiFlagGU = 0
                    End If
                End If
            End If

        End If

        ' These rules read only GBL_KEITOU and run for every slot, selected or not. When Syukei
        ' ends in 5, SenteiFlag stays 1 only if MultiFlag is set and, in GU-K mode, SenteiFlagGU
        ' is also set. In Gaichoki mode, GaichokiFlag must be set as well.
        If (GBL_KEITOU.Syukei Mod 100 = 5) And (GBL_KEITOU.MultiFlag = 0) Then
            GBL_KEITOU.SenteiFlag = 0
        End If
        If gblIsPacGaichoKi(GBL_KEITOU) Then
            If GBL_KEITOU.GaichokiFlag = 0 Then
                GBL_KEITOU.SenteiFlag = 0
            End If
        End If
        If (GBL_KEITOU.Syukei Mod 100 = 5) Then
            If (PVT_IsMPacGUnitK) Then
                If (GBL_KEITOU.SenteiFlagGU = 0) Then
                    GBL_KEITOU.SenteiFlag = 0
                End If
            End If
        End If

L_EXIT:

        GBLDebugTrace.ZZExit("GetRoom")

    End Sub
    '-------------------------------------------------------------------------------
    '　機能：詳細ボタンクリック
    '-------------------------------------------------------------------------------
    Private Sub cmdSyousai_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSyousai.Click

        ' Opens the detail setting for the direction row chosen in the ACP or ACPM detail grid,
        ' with the grid picked by Syukei Mod 100. Clicks made before the form is activated are
        ' ignored, and the error handler is armed only after that check.
        If FrmActivateFlag <> 1 Then
            Exit Sub
        End If

        On Error GoTo ErrorHandler

        Dim TH As Short
        Dim SpdRowCnt As Integer
        Dim kouname As String
        Dim DK As String


        GBLDebugTrace.ZZStart("frmMInpRoom:cmdSyousai_Click")



        TH = 0
        If (GBL_KEITOU.Syukei Mod 100) <= 4 Then
            ' SpdRowCnt is the 1-based row number. Columns 0 and 1 of that row hold the direction
            ' name and the value tested for a leading minus.
            SpdRowCnt = spdACPDetails_Sheet1.ActiveRowIndex + 1
            kouname = spdACPDetails_Sheet1.Cells(SpdRowCnt - 1, 0).Text
            DK = spdACPDetails_Sheet1.Cells(SpdRowCnt - 1, 1).Text
            ' A value starting with "-" means there is no load. This test applies to whatever row
            ' is active, before the row-range test.
            If Strings.Left(DK, 1) = "-" Then
                lblMessageArea.Text = "方位 " & kouname & " は負荷がないので、空調機器の詳細設定はできません。"
                Beep()
                Exit Sub
            End If
            ' Only zero-based rows 4 to 8 are direction rows, and they map to ACEMP arguments 1 to
            ' 5. For example, active row 6 gives SpdRowCnt 7 and calls ACEMP(3). Locked rows are
            ' skipped, and the form is hidden before ACEMP runs.
            If spdACPDetails_Sheet1.ActiveRowIndex >= 4 And spdACPDetails_Sheet1.ActiveRowIndex <= 8 Then
                SpdRowCnt = spdACPDetails_Sheet1.ActiveRowIndex + 1
                If spdACPDetails_Sheet1.Cells(SpdRowCnt - 1, 0).Locked = False Then
                    TH = 1
                    Me.Hide()

                    ACEMP(SpdRowCnt - 4)
                End If
            End If
        Else
            SpdRowCnt = spdACPMDetails_Sheet1.ActiveRowIndex + 1
            kouname = spdACPMDetails_Sheet1.Cells(SpdRowCnt - 1, 0).Text
            DK = spdACPMDetails_Sheet1.Cells(SpdRowCnt - 1, 1).Text
            If Strings.Left(DK, 1) = "-" Then
                lblMessageArea.Text = "方位 " & kouname & " は負荷がないので、空調機器の詳細設定はできません。"
                Beep()
                Exit Sub
            End If
            If spdACPMDetails_Sheet1.ActiveRowIndex >= 4 And spdACPMDetails_Sheet1.ActiveRowIndex <= 8 Then
                If Not spdACPMDetails_Sheet1.Cells(SpdRowCnt - 1, 0).Locked Then
                    TH = 1
                    Me.Hide()
                    ACEMP(SpdRowCnt - 4)

                End If
            Else
                ' In GU-R mode the unit row sits at PVT_GRows + 3 and calls ACEMP with PVT_GRows.
                If PVT_IsMPacGUnitR Then
                    If spdACPMDetails_Sheet1.ActiveRowIndex = PVT_GRows + 3 Then
                        TH = 1
                        Me.Hide()
                        ACEMP(PVT_GRows)
                    End If
                End If
            End If
        End If

        ' TH stays 0 when no acceptable row was active, so the user is asked to pick a direction
        ' first.
        If TH = 0 Then
            lblMessageArea.Text = "先に詳細設定するための方位を選択してください。 "
            Beep()
            Exit Sub
        End If

        GBLDebugTrace.ZZExit("frmMInpRoom:cmdSyousai_Click")

        Exit Sub

ErrorHandler:

        GBLDebugTrace.TraceBack()


    End Sub
    '-------------------------------------------------------------------------------
    '　機能：１室の内訳１方位を表示する
    '　引数：In  a_itype  :室情報の対象機器タイプ
    '-------------------------------------------------------------------------------
    Private Sub DispUchiwake1Houi(ByRef a_itype As Short, ByRef inum As Short, ByRef Area As Single, ByRef Zone() As typAcz.ZoneInfRec, ByRef qm(,) As Integer, ByRef grp1dt() As Single, ByRef grp3dt(,) As Single, ByRef grp4dt(,) As Short, ByRef qmo(,) As Integer, ByRef qmg(,) As Integer)


        ' Fills the breakdown grid on frmMUchiwake for zone inum of the current room; an inum of 0
        ' is treated as 1. For each column, rows 3 to 5 get the area share of the zone-1 load, the
        ' qmg value and the share-adjusted load. Row 9 is then filled according to type and mode,
        ' and rows 6 to 10 are shown or hidden to match. Layout stays suspended the whole time.
        Dim Lw_S As Short

        Dim J As Short
        Dim I_Renamen As Short

        Dim R As Short
        Dim K As Short
        Dim wstr As String
        Dim Hcnt As Short
        Dim Work_h As Single
        Dim Work_t As Single
        Dim Dat1 As Integer
        Dim Dat2 As Integer
        Dim Dat3 As Integer
        Dim Wf As Single
        Dim wData As Single
        Dim wHouiKigou As String

        GBLDebugTrace.ZZEnt("DispUchiwake1Houi")

        '描画中止
        frmMUchiwake.spdUciwake.SuspendLayout()


        '自動・全熱のみ表示
        Lw_S = inum

        '内訳単位の器具負荷を表示する．
        If Lw_S = 0 Then Lw_S = 1
        'データ数の描画 自動・全熱のみ表示
        R = 3

        ' Grid columns 2 to 11 map to load indices 1 to 4 and 7 to 12, so indices 5 and 6 are
        ' never shown; for example J = 5 reads index 7.
        For J = 1 To 10
            I_Renamen = J
            If I_Renamen >= 5 Then I_Renamen += 2


            ' Scales the zone-1 load by this zone's share of the floor area. For example, a load
            ' of 1000 with zone area 20 and Area 100 gives 200, before AROUND is applied.
            Dat1 = CInt(AROUND(qmo(I_Renamen, 1) * grp3dt(1, Lw_S) / Area, 1))
            Dat3 = qmg(I_Renamen, Lw_S)
            ' For zones other than 1, the zone's own load is added to the loads of those zones 2
            ' to 5 whose UseNo equals grp4dt(1, Lw_S). The sum is then scaled by the PRShare
            ' percent.
            If Lw_S <> 1 Then
                Dat2 = qmo(I_Renamen, Lw_S)

                Hcnt = 0
                wHouiKigou = ""
                For K = 2 To 5
                    If Zone(K).UseNo = grp4dt(1, Lw_S) Then
                        Hcnt += 1
                        wHouiKigou &= "+ " & RTrim(MidDelim(GBL_HouiKigou, grp4dt(1, K) + 1)) & " "
                        Dat2 = Dat2 + qmo(I_Renamen, K)
                    End If
                Next K
                Dat2 = CInt(AROUND(Dat2 * Zone(Lw_S).PRShare / 100, 1))
                '終日用途系統の場合負荷はなし
                If (Zone(Lw_S).UseNo < 90) Then Dat2 = 0
            Else
                ' For zone 1, the column adds up what zones 2 to 5 keep after their PRShare is
                ' taken. For example, a load of 500 with a share of 30 adds 500 - 150 = 350.
                Dat2 = 0
                For K = 2 To 5
                    Dat2 = Dat2 + (qmo(I_Renamen, K) - AROUND(qmo(I_Renamen, K) * Zone(K).PRShare / 100, 1))
                Next K
            End If

            Wstr = strform(CSng(Dat1), 6, 0)
            frmMUchiwake.spdUciwake_Sheet1.Cells(R, 1 + J).Text = Wstr

            Wstr = strform(CSng(Dat3), 6, 0)
            frmMUchiwake.spdUciwake_Sheet1.Cells(R + 1, 1 + J).Text = Wstr

            Wstr = strform(CSng(Dat2), 6, 0)
            frmMUchiwake.spdUciwake_Sheet1.Cells(R + 2, 1 + J).Text = Wstr
        Next J

        Work_h = grp3dt(1, Lw_S)
        Wstr = strform(Work_h, 6, 1) & " ㎡"
        frmMUchiwake.spdUciwake_Sheet1.Cells(R, 1).Text = Wstr

        Work_h = grp3dt(2, Lw_S)
        Wstr = strform(Work_h, 6, 0) & " m3/h"
        frmMUchiwake.spdUciwake_Sheet1.Cells(R + 1, 1).Text = Wstr

        If Lw_S <> 1 Then
            Wf = Zone(Lw_S).PRShare
            '終日用途系統の場合負荷はなし
            If (Zone(Lw_S).UseNo < 90) Then Wf = 0
            Wstr = strform(Wf, 5, 1) & " ％"
        Else
            Wstr = "-----"
        End If
        frmMUchiwake.spdUciwake_Sheet1.Cells(R + 2, 1).Text = Wstr

        '地中負荷の計算
        Dim j0 As Integer = 0
        Dim jChikutsu As Integer = 0
        ' j0 and jChikutsu stay 0 unless NaibufukaKoryo is 1, and the branches below read them
        ' only in that case.
        If GBL_KEITOU.NaibufukaKoryo = 1 Then
            gGetGaichokiFuka(GBL_KEITOU, _
                             ROOMDATA, _
                             grp1dt(6), grp3dt(1, Lw_S), _
                             Area, j0, jChikutsu)
        End If

        ' Row 9 is filled by the first case that matches: type 3, then Syukei 20103 with
        ' NaibufukaKoryo 1, then the SDU case. When none matches, the row is zeroed and hidden.
        If a_itype = 3 Then
            For J = 7 To 10
                frmMUchiwake.spdUciwake_Sheet1.SetRowVisible(J - 1, True)
            Next J
            ' Columns 2 to 5 take j0, columns 6 to 9 take jChikutsu, column 10 gets 0, and column
            ' 11 is blanked and greyed.
            If (GBL_KEITOU.NaibufukaKoryo = 1) Then
                For J = 1 To 4
                    wstr = strform(CSng(j0), 6, 0)
                    frmMUchiwake.spdUciwake_Sheet1.Cells(9, 1 + J).Text = Wstr
                Next J
                wData = jChikutsu
                For J = 5 To 8
                    wstr = strform(wData, 6, 0)
                    frmMUchiwake.spdUciwake_Sheet1.Cells(9, 1 + J).Text = Wstr
                Next J
                wstr = strform(0, 6, 0)
                frmMUchiwake.spdUciwake_Sheet1.Cells(9, 10).Text = Wstr

                With frmMUchiwake
                    .spdUciwake_Sheet1.SetRowVisible(10, False)

                    .spdUciwake_Sheet1.Cells(9, 11).Text = ""
                    .spdUciwake_Sheet1.Cells(9, 6, 9, 9).BackColor = Color.FromArgb(255, 255, 255)
                    .spdUciwake_Sheet1.Cells(9, 11).BackColor = Color.FromArgb(128, 128, 128)
                End With
            Else
                For J = 1 To 10
                    I_Renamen = J
                    If I_Renamen >= 5 Then I_Renamen += 2
                    ' Here the values come from qmg at index Lw_S + 5 and are zeroed in GU-R mode.
                    ' Columns 6 to 9 are then blanked and greyed, which leaves only columns 2 to 5
                    ' and 10 showing.
                    wData = qmg(I_Renamen, Lw_S + 5)
                    If (PVT_IsMPacGUnitR) Then
                        wData = 0
                    End If
                    wstr = strform(wData, 6, 0)
                    frmMUchiwake.spdUciwake_Sheet1.Cells(9, 1 + J).Text = Wstr
                Next J

                With frmMUchiwake
                    .spdUciwake_Sheet1.SetRowVisible(10, False)

                    .spdUciwake_Sheet1.Cells(9, 6, 9, 9).Text = ""
                    .spdUciwake_Sheet1.Cells(9, 11).Text = ""
                    .spdUciwake_Sheet1.Cells(9, 6, 9, 9).BackColor = Color.FromArgb(128, 128, 128)
                    .spdUciwake_Sheet1.Cells(9, 11).BackColor = Color.FromArgb(128, 128, 128)
                End With

            End If
            ' grp1dt(6) is scaled by area share in the same way as Dat1. It is shown as 0 for
            ' Gaichoki with NaibufukaKoryo 0, and for the GU-K and GU-R modes.
            Work_t = AROUND(grp1dt(6) * grp3dt(1, Lw_S) / Area, 1)
            If ((gblIsPacGaichoKi(GBL_KEITOU)) And (GBL_KEITOU.NaibufukaKoryo = 0)) Then
                wstr = strform(0, 6, 0) & " m3/h"
            ElseIf (gblIsMPacGUnitK(GBL_KEITOU)) Then
                wstr = strform(0, 6, 0) & " m3/h"
            ElseIf (gblIsMPacGUnitR(GBL_KEITOU, 2)) Then
                wstr = strform(0, 6, 0) & " m3/h"
            Else
                wstr = strform(Work_t, 6, 0) & " m3/h"
            End If
            frmMUchiwake.spdUciwake_Sheet1.Cells(9, 1).Text = wstr

            frmMUchiwake.spdUciwake_Sheet1.Cells(11, 0).Text = "全ＴＨ"
        ElseIf (GBL_KEITOU.Syukei = 20103) And (GBL_KEITOU.NaibufukaKoryo = 1) Then
            For J = 7 To 10
                frmMUchiwake.spdUciwake_Sheet1.SetRowVisible(J - 1, True)
            Next J

            For J = 1 To 4
                wstr = strform(CSng(j0), 6, 0)
                frmMUchiwake.spdUciwake_Sheet1.Cells(9, 1 + J).Text = Wstr
            Next J
            wData = jChikutsu
            For J = 5 To 8
                wstr = strform(wData, 6, 0)
                frmMUchiwake.spdUciwake_Sheet1.Cells(9, 1 + J).Text = Wstr
            Next J
            wstr = strform(0, 6, 0)
            frmMUchiwake.spdUciwake_Sheet1.Cells(9, 10).Text = Wstr

            With frmMUchiwake
                .spdUciwake_Sheet1.SetRowVisible(10, False)
                .spdUciwake_Sheet1.Cells(9, 11).Text = ""
                .spdUciwake_Sheet1.Cells(9, 6, 9, 9).BackColor = Color.FromArgb(255, 255, 255)
                .spdUciwake_Sheet1.Cells(9, 11).BackColor = Color.FromArgb(128, 128, 128)
            End With

            Work_t = AROUND(grp1dt(6) * grp3dt(1, Lw_S) / Area, 1)
            wstr = strform(Work_t, 6, 0) & " m3/h"
            frmMUchiwake.spdUciwake_Sheet1.Cells(9, 1).Text = wstr

            frmMUchiwake.spdUciwake_Sheet1.Cells(11, 0).Text = "全ＴＨ"
        ElseIf (a_itype = 1) And gblIsSDU = True And PVT_ISSDUSantei = True And (ROOMDATA.ACN.DiscrimNo = GBL_KEITOU.DiscrimNo) And (inum = 1) Then

            For J = 7 To 10
                frmMUchiwake.spdUciwake_Sheet1.SetRowVisible(J - 1, True)
            Next J
            Dim vt As TypAcsdu.SDUInformRec
            Dim VentiQ As Integer
            Dim VentiH As Integer

            If (PVT_ISSDUSantei = True) Then
                Call SDUReadByParentNo(vt, GBL_KEITOU.ParentNo)
                ' Each value is grp1dt(6) times a rounded difference of two SDU record values,
                ' divided by 3 and stored as Integer. For example, 300 with a difference of 6
                ' gives 600. A negative VentiH is raised to 0.
                VentiQ = grp1dt(6) * AROUND(vt.Ventirate.t4cDB - vt.AirPicture.Airc(0).t, 10) / 3.0
                VentiH = grp1dt(6) * AROUND(vt.AirPicture.Airh(0).t - vt.AirPicture.Airh(5).t, 10) / 3.0
                If (VentiH < 0) Then
                    VentiH = 0
                End If
            Else
                VentiQ = 0
            End If

            ' VentiQ goes to columns 2 to 5 and VentiH to column 10 (J = 9). Columns 6 to 9 and 11
            ' are then blanked and greyed.
            For J = 1 To 10
                I_Renamen = J
                If I_Renamen >= 5 Then I_Renamen += 2
                wData = IIf((J <= 4), VentiQ, 0)
                If (J = 9) Then
                    wData = VentiH
                End If
                wstr = strform(wData, 6, 0)
                frmMUchiwake.spdUciwake_Sheet1.Cells(9, 1 + J).Text = Wstr
            Next J


            With frmMUchiwake
                .spdUciwake_Sheet1.SetRowVisible(10, False)
                .spdUciwake_Sheet1.Cells(9, 6, 9, 9).Text = ""
                .spdUciwake_Sheet1.Cells(9, 11).Text = ""
                .spdUciwake_Sheet1.Cells(9, 6, 9, 9).BackColor = Color.FromArgb(128, 128, 128)
                .spdUciwake_Sheet1.Cells(9, 11).BackColor = Color.FromArgb(128, 128, 128)
            End With

            ' Unlike the branches above, the SDU case shows grp1dt(6) without area scaling.
            Work_t = grp1dt(6)
            wstr = strform(Work_t, 6, 0) & " m3/h"
            frmMUchiwake.spdUciwake_Sheet1.Cells(9, 1).Text = wstr

            frmMUchiwake.spdUciwake_Sheet1.Cells(11, 0).Text = "全ＴＨ"
        Else
            For J = 1 To 10
                '室計算モードにおいて計算がされていると装置群の
                '自動・全熱交換器のデータすべて０が表示される
                'ここでは０すべてクリアする
                frmMUchiwake.spdUciwake_Sheet1.Cells(9, J + 1).Text = "0"
            Next J
            ' Rows 6 to 9 are hidden and row 10 is shown. The white backgrounds undo the grey
            ' cells that the other branches set on earlier calls.
            For J = 7 To 10
                frmMUchiwake.spdUciwake_Sheet1.SetRowVisible(J - 1, False)
            Next J
            frmMUchiwake.spdUciwake_Sheet1.Cells(11, 0).Text = "ＴＨ"

            With frmMUchiwake
                .spdUciwake_Sheet1.SetRowVisible(10, True)
                .spdUciwake_Sheet1.Cells(9, 6, 9, 9).BackColor = Color.FromArgb(255, 255, 255)
                .spdUciwake_Sheet1.Cells(9, 11).BackColor = Color.FromArgb(255, 255, 255)
            End With
        End If

        ' ResumeLayout pairs with the SuspendLayout at the start, and nothing exits the method
        ' between them.
        frmMUchiwake.spdUciwake.ResumeLayout()
        GBLDebugTrace.ZZExit("DispUchiwake1Houi")

    End Sub

End Class
