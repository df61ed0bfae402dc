' Selects air-conditioning models for the rooms entered on this form and shows them in the zoning
' and detail grids. Zone and outdoor-air loads are split across zones, turned into per-zone
' selection records, and a model is picked for each zone. Single systems go through ComputeACP,
' which uses ACPDATA. EDTZONE_MT builds the first multi-system state, and ComputeACPM repeats the
' selection after edits; both use ACPMDATA and end in Disp_ACPMDetails. Form-level state carries
' results between these routines: a_Rkey, MaxG, qm, grp3dt/grp4dt and SKATA. EDTZONE_MT sets MaxG
' and resets a_Rkey, and the Compute routines read both.
Option Strict Off
Option Explicit On

Imports System.Math
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class frmMInpRoom
    Inherits System.Windows.Forms.Form

    '----- PVT_GRowsは本来は PVT_ZoneMax と同じだが現在1CHしか未対応のため -----


    Private Function ComputeACP(Optional ByRef ig1 As Short = 0, Optional ByRef ig2 As Short = 0) As Short
        ' hour is filled during each SelectACP call and checked right after it. ZAcpS holds that
        ' call's status.
        Dim i As Short, ZAcpS As Short, hour As Short
        Dim HM(6) As Single
        Dim tmp As Short

        ' Nothing reassigns the result, so the function returns 0 on every path, including when
        ' selection stops early.
        ComputeACP = 0
        AppMain.GBLDebugTrace.ZZEnt("ComputeACP")

        ' Keys 21 and 35 skip the load recalculation and reuse the current qm/qmg. Keys 31 and 33
        ' split loads twice: once before the outdoor-air estimate and once after it. Any other
        ' key, such as 0 left by EDTZONE_MT, runs only the estimate and the final split.
        If a_Rkey <> 21 And a_Rkey <> 35 Then
            '各室負荷外気時の補正済外気負荷のゲット
            If a_Rkey = 31 Or a_Rkey = 33 Then
                'ゾーニング人員外気変更時各室に対する負荷分担の再計算
                FukaBuntan(a_Rkey, MaxG, ig1 - 2, ig2, grp3dt, grp4dt, qm, Zone, Area, qmo, qmg)
            End If

            '外気負荷を元に各室に対する外気負荷を推定（複数箇所への案内表示対応）

            CalKankiGaikiFuka(grp1dt, grp3dt, ROOMDATA, Area, qmo, qmg)

            '各室負荷外気時の再計算
            FukaBuntan(a_Rkey, MaxG, ig1 - 2, ig2, grp3dt, grp4dt, qm, Zone, Area, qmo, qmg)
        End If

        'テーブル参照による案内データへの変換
        SetACPI(ACPDATA, qm, grp1dt, grp2pdt, grp3dt, grp4dt, Area, qmg)

        '暫定対応 小能力でカタバンの代わりに日付が取れていることがある。
        For i = 1 To MaxG
            ' A negative status ends the loop at once and skips both display calls. Zones before i
            ' already hold new SKATA values, but the grids keep their previous content.
            ZAcpS = SelectAcpSub.SelectACP(ACPDATA(i), ACPD, hour)

            If ZAcpS < 0 Then GoTo ComputeACP_Exit
            ' hour = -1 replaces the model code with asterisks, so the grid shows "****" instead
            ' of a model.
            If hour = -1 Then ACPDATA(i).Machine.Kataban = "********"

            ' The first four characters are dropped: "ABCD1234" gives "1234". The asterisk code
            ' "********" gives "****".
            SKATA(i) = Mid(ACPDATA(i).Machine.Kataban, 5, Len(ACPDATA(i).Machine.Kataban) - 4)
        Next i

        ' tmp and HM are fresh locals, so the zoning display receives 0 and an all-zero array.
        Editzone_Disp3(PVT_Itype, tmp, Zone, qm, grp1dt, HM, grp3dt, grp4dt, SKATA)
        Disp_ACPDetails(ACPDATA, ROOMDATA, Zone) 'OHBYS_H11

ComputeACP_Exit:

        AppMain.GBLDebugTrace.ZZExit("ComputeACP")
    End Function

    ''' <summary>
    ''' Multi-system version of ComputeACP. It returns 0, or the negative status from SelectACPMT
    ''' that stopped selection.
    ''' </summary>
    Private Function ComputeACPM(Optional ByRef ig1 As Short = 0, Optional ByRef ig2 As Short = 0) As Short
        Dim ZAcpS As Short, hour As Short
        Dim HM(6) As Single
        Dim i As Short
        Dim tmp As Short
        Dim ret As Short = 0

        ComputeACPM = 0
        AppMain.GBLDebugTrace.ZZEnt("ComputeACPM")

        If a_Rkey <> 21 And a_Rkey <> 35 Then
            '各室負荷外気時の補正済外気負荷のゲット
            If a_Rkey = 31 Or a_Rkey = 33 Then
                'ゾーニング人員外気変更時各室に対する負荷分担の再計算
                FukaBuntan(a_Rkey, MaxG, ig1 - 2, ig2, grp3dt, grp4dt, qm, Zone, Area, qmo, qmg)
            End If

            '外気負荷を元に各室に対する外気負荷を推定（複数箇所への案内表示対応）

            CalKankiGaikiFuka(grp1dt, grp3dt, ROOMDATA, Area, qmo, qmg)

            '各室負荷外気時の再計算
            FukaBuntan(a_Rkey, MaxG, ig1 - 2, ig2, grp3dt, grp4dt, qm, Zone, Area, qmo, qmg)
        End If

        Call SetACPIMT(ACPMDATA, qm, grp1dt, grp3dt, grp4dt, Area, qmg)

        ' Zones 1..MaxG are always selected, and row 6 only when the GU unit is enabled. For
        ' example, MaxG = 3 with GU selects rows 1, 2, 3 and 6; without GU it selects 1 to 3.
        For i = 1 To PVT_GRows
            If i > MaxG Then
                If PVT_IsMPacGUnitR = True Then
                    If i <> 6 Then Continue For '--- 空調 OR GU -----
                Else
                    Continue For '--- 空調ONLY -----
                End If
            End If
            ZAcpS = SelectAcpSubMulti.SelectACPMT(ACPMDATA(i), ACPDM, hour)

            ' ret is stored before the jump, so the caller gets the negative status and neither
            ' display routine runs.
            If ZAcpS < 0 Then ret = ZAcpS : GoTo ComputeACPM_Exit
            '暖冷フラグ(計算方法）がHCのみの時、冷房容量を0とする
            If ROOMDATA.ACN.Calc = 3 Or ROOMDATA.ACN.Calc = 6 Then
                ACPMDATA(i).MachineM.CapaC = 0
            ElseIf ROOMDATA.ACN.Calc = 2 Or ROOMDATA.ACN.Calc = 5 Then
                ACPMDATA(i).MachineM.CapaH = 0
            End If
            If hour = -1 Then ACPMDATA(i).MachineM.Kataban = "********"

            SKATA(i) = Mid(ACPMDATA(i).MachineM.Kataban, 5, Len(ACPMDATA(i).MachineM.Kataban) - 4)
        Next i

        Editzone_Disp3(PVT_Itype, tmp, Zone, qm, grp1dt, HM, grp3dt, grp4dt, SKATA)
        Disp_ACPMDetails(ACPMDATA, ROOMDATA, Zone) 'OHBYS_H11

ComputeACPM_Exit:
        ComputeACPM = ret
        AppMain.GBLDebugTrace.ZZExit("ComputeACPM " & CStr(ret))
    End Function

    ''' <summary>
    ''' Zone rows 1..5 go to sheet rows 4..8, the GU row goes to sheet row 9, and the totals go to
    ''' the last row.
    ''' </summary>
    Private Sub Disp_ACPMDetails(ByRef ACPI() As typAcp.ACPMInformRec, ByRef ROOMDATA As typAcr.RoomConditionRec, ByRef Zone() As typAcz.ZoneInfRec)
        ' ''''' OHBYS_H11
        '　機能     複数システムのゾーニング情報の編集と表示
        '　引数     ACPI()        (I)   システム構成
        '           Zone()        (I)   ゾーニング情報
        '  返り値   なし
        AppMain.GBLDebugTrace.ZZEnt("Disp_ACPMDetails")
        Dim buf As String
        Dim chi As String
        Dim tTKC As Integer, tKSC As Integer, thkW As Integer, tks As Integer
        Dim j As Short, ng1 As Short ' 再設定
        Dim JUMPCASH12 As Integer
        Dim CalcKubun As Short

        ' The flag stays 0 while the sheet is rewritten and is set back to 1 at the end.
        FrmActivateFlag = 0

        spdACPMDetails.SuspendLayout()
        chi = PVT_SETCHI_MULTI_INSIDE

        tTKC = 0
        thkW = 0
        tks = 0
        tKSC = 0
        JUMPCASH12 = 0


        j = 1
        Do
            buf = ""

            ' A row is filled only when houi is within 0..16 and the zone is the first one or has
            ' UseNo >= 90. Any other row is locked and cleared.
            If 0 <= ACPI(j).houi And ACPI(j).houi <= 16 Then
                If (Zone(j).UseNo >= 90) Or (j = 1) Then

                    ' houi starts at 0, so houi 0 picks delimited entry 1.
                    buf = Strf_.MidDelim(gblAce.GBL_HouiKigou, ACPI(j).houi + 1)
                    ' When both loads are zero, the row shows dash placeholders, is left out of
                    ' the totals, and its first cell gets an edit cell type.
                    If (ACPI(j).Plan.qm = 0 And ACPI(j).Plan.Qh = 0) Then
                        buf = buf & vbTab & "--------" & vbTab & "----" & vbTab & "------" & vbTab & "------" & vbTab & "---" & vbTab & "-------" & vbTab & "-------" & vbTab & "-------" & vbTab & "-------"
                    Else
                        buf = buf & vbTab & ACPI(j).MachineM.Kataban           ' 型式・カタログ名称
                        buf = buf & vbTab & Strf_.MidDelim(chi, ACPI(j).Plan.Kata)
                        buf = buf & vbTab & Strf_.Strf(ACPI(j).Plan.VeQ, 6, 0)
                        buf = buf & vbTab & Strf_.Strf(ACPI(j).Plan.VekW, 5, 2)

                        If ACPI(j).MachineM.VeMotor = 2 Then
                            ' The suffix is added to the kW field without a tab, so it shares that
                            ' column.
                            buf = buf & "×2" '----- '15/12/10 -----
                        End If

                        buf = buf & vbTab & Strf_.Strf(ACPI(j).Plan.n, 3, 0)

                        buf = buf & vbTab & Strf_.strform(W_to_kW(ACPI(j).Plan.Hc), 5, 1)                 ' 必要能力 (W→kW)
                        buf = buf & vbTab & Strf_.strform(W_to_kW(ACPI(j).MachineM.CapaC), 5, 1)          ' 標準能力
                        buf = buf & vbTab & Strf_.strform(W_to_kW(ACPI(j).Plan.hh), 5, 1)                ' 暖房必要能力 (W→kW)
                        buf = buf & vbTab & Strf_.strform(W_to_kW(ACPI(j).MachineM.CapaH), 5, 1)         ' 定格能力

                        ' Totals add raw W values; these are converted to kW only in the totals
                        ' row.
                        tTKC = tTKC + ACPI(j).Plan.Hc
                        tKSC = tKSC + ACPI(j).MachineM.CapaC
                        thkW = thkW + ACPI(j).Plan.hh
                        tks = tks + ACPI(j).MachineM.CapaH
                        JUMPCASH12 = JUMPCASH12 + (ACPI(j).Plan.n)
                    End If
                End If
            End If

            If buf <> "" Then
                ' Zone j goes to sheet row j+3, so zone 1 lands in row 4 and zone 5 in row 8.
                setSPDClip(spdACPMDetails_Sheet1, (j + 3), 0, 1, spdACPMDetails_Sheet1.ColumnCount, buf)
                spdACPMDetails_Sheet1.Cells((j + 3), 0, (j + 3), 9).Locked = False
                If (ACPI(j).Plan.qm = 0 And ACPI(j).Plan.Qh = 0) Then
                    spdACPMDetails_Sheet1.Cells((j + 3), 0).CellType = New FarPoint.Win.Spread.CellType.EditBaseCellType
                End If
            Else
                spdACPMDetails_Sheet1.Cells((j + 3), 0, (j + 3), 9).Locked = True

                spdACPMDetails_Sheet1.ClearRange(j + 3, 0, 1, spdACPMDetails_Sheet1.ColumnCount, True)
            End If

            j = j + 1
        Loop Until j > 5

        ' After the loop, j is 6, so the GU row reads ACPI(6).
        If PVT_IsMPacGUnitR = True Then
            buf = ""
            buf = "外気"
            If (ACPI(j).Plan.qm = 0 And ACPI(j).Plan.Qh = 0) Then
                buf = buf & vbTab & "--------" & vbTab & "----" & vbTab & "------" & vbTab & "------" & vbTab & "---" & vbTab & "-------" & vbTab & "-------" & vbTab & "-------" & vbTab & "-------"
            Else
                buf = buf & vbTab & ACPI(j).MachineM.Kataban           ' 型式・カタログ名称
                buf = buf & vbTab & Strf_.MidDelim(chi, ACPI(j).Plan.Kata)
                buf = buf & vbTab & Strf_.Strf(ACPI(j).Plan.VeQ, 6, 0)
                buf = buf & vbTab & Strf_.Strf(ACPI(j).Plan.VekW, 5, 2)
                If ACPI(j).MachineM.VeMotor = 2 Then
                    buf = buf & "×2" '----- '15/12/10 -----
                End If
                buf = buf & vbTab & Strf_.Strf(ACPI(j).Plan.n, 3, 0)

                buf = buf & vbTab & Strf_.strform(W_to_kW(ACPI(j).Plan.Hc), 5, 1)                 ' 必要能力 (W→kW)
                buf = buf & vbTab & Strf_.strform(W_to_kW(ACPI(j).MachineM.CapaC), 5, 1)          ' 標準能力

                buf = buf & vbTab & Strf_.strform(W_to_kW(ACPI(j).Plan.hh), 5, 1)                ' 暖房必要能力 (W→kW)
                buf = buf & vbTab & Strf_.strform(W_to_kW(ACPI(j).MachineM.CapaH), 5, 1)         ' 定格能力

                tTKC = tTKC + ACPI(j).Plan.Hc
                tKSC = tKSC + ACPI(j).MachineM.CapaC
                thkW = thkW + ACPI(j).Plan.hh
                tks = tks + ACPI(j).MachineM.CapaH
                JUMPCASH12 = JUMPCASH12 + (ACPI(j).Plan.n)
            End If

            ' The GU row is always written to sheet row 9, after the five zone rows.
            ng1 = 9
            If buf <> "" Then
                setSPDClip(spdACPMDetails_Sheet1, ng1, 0, 1, spdACPMDetails_Sheet1.ColumnCount, buf)
                spdACPMDetails_Sheet1.Cells(ng1, 0, ng1, 9).Locked = False
                If (ACPI(j).Plan.qm = 0 And ACPI(j).Plan.Qh = 0) Then
                    spdACPMDetails_Sheet1.Cells(ng1, 0).CellType = New FarPoint.Win.Spread.CellType.EditBaseCellType
                End If
            Else
                spdACPMDetails_Sheet1.Cells(ng1, 0, ng1, 9).Locked = True

                spdACPMDetails_Sheet1.ClearRange(ng1, 0, 1, spdACPMDetails_Sheet1.ColumnCount, True)
            End If
        End If

        ' The unit count is right-aligned in three characters: 12 becomes " 12". A count of four
        ' or more digits keeps only its last three.
        buf = Microsoft.VisualBasic.Right("   " & CStr(JUMPCASH12), 3)
        buf = buf & vbTab & Strf_.strform(W_to_kW(tTKC), 5, 1) 'ワットからキロワットへ変換  '15/12/09
        buf = buf & vbTab & Strf_.strform(W_to_kW(tKSC), 5, 1)

        buf = buf & vbTab & Strf_.strform(W_to_kW(thkW), 5, 1)
        buf = buf & vbTab & Strf_.strform(W_to_kW(tks), 5, 1)
        ' The totals row starts at column 5 and spans five columns: the count, then the four
        ' capacity totals.
        setSPDClip(spdACPMDetails_Sheet1, (spdACPMDetails_Sheet1.RowCount - 1), 5, 1, 5, buf) '---- '15/12/10 tTKC='冷房必要能力
        ' The cursor and selection move to the first zone row.
        spdACPMDetails_Sheet1.SetActiveCell(4, 0)
        spdACPMDetails_Sheet1.AddSelection(4, 0, 1, spdACPMDetails_Sheet1.ColumnCount)
        ' Only zone 1's calculation division is used. It is passed with this method's name to
        ' gDisableDispByCalc.
        CalcKubun = ACPI(1).Plan.KeisanKubun '室負荷.計算区分
        gDisableDispByCalc(Me, System.Reflection.MethodInfo.GetCurrentMethod.Name, CalcKubun, -1)

        spdACPMDetails.ResumeLayout()
        FrmActivateFlag = 1
        AppMain.GBLDebugTrace.ZZExit("Disp_ACPMDetails")
        ' ''''' OHBYS_H11
    End Sub

    ''' <summary>
    ''' Opens the installation-type dialog for zone ig2. The type code comes from grp4dt(2, ig2) and
    ''' is written back there only when the dialog ends with OK.
    ''' </summary>
    Private Sub InpCtrl_ACPMT設置形(ByRef ig2 As Short, ByRef lcond As Boolean)
        '   機能    複数機室内機に対して設置形の自動判別選択処理
        '
        '   引数    ig2                (I) ゾーン番号
        '           lCond              (O) 終了状態　False:キャンセル/True 正常終了
        '
        '   備考  '06/05/15
        Dim ig6 As Short
        Dim bHideTray As Boolean
        Dim bGUnit As Boolean

        AppMain.GBLDebugTrace.ZZEnt("InpCtrl_ACPMT設置形")

        ig6 = grp4dt(2, ig2)

        frmACPMultisetDialog.FormLoad()

        frmACPMultisetDialog.SetArg(ig6)

        '----- トレーの非表示 -----
        bHideTray = (gblAce.GBL_KEITOU.EG = 1)

        With frmACPMultisetDialog
            ._optKeisiki_9.Enabled = Not (bHideTray)
            ._optKeisiki_10.Enabled = Not (bHideTray)

            '----- GU用トレーの表示(外気No.6) -----
            bGUnit = (ig2 = 6) And (PVT_IsMPacGUnitR = True)
            ' Options 11 and 12 are enabled only for zone 6 when the GU unit is active.
            ._optKeisiki_11.Enabled = bGUnit
            ._optKeisiki_12.Enabled = bGUnit

            ' For the GU zone, indexed options 0 to 10 are disabled, so the ordinary types cannot
            ' be chosen.
            If ig2 = 6 And PVT_IsMPacGUnitR = True Then
                For i As Short = 0 To 10
                    .optKeisiki(i).Enabled = False
                Next
            End If

        End With

        '----- ダイヤログの表示 -----
        frmACPMultisetDialog.ShowDialog()

        'キャンセル/OKボタン押下を検出
        lcond = frmACPMultisetDialog.GetEndStatus()
        ' On cancel, ig6 is discarded and grp4dt is left unchanged.
        If (lcond) Then
            frmACPMultisetDialog.GetArg(ig6)
            grp4dt(2, ig2) = ig6
        End If

        ' The dialog is closed only after GetArg has read the chosen value from it.
        frmACPMultisetDialog.Close()

        AppMain.GBLDebugTrace.ZZExit("InpCtrl_ACPMT設置形 " & CStr(lcond))
    End Sub

    ''' <summary>
    ''' Builds the first multi-system zoning state and selection. It returns 0 or a negative
    ''' database status. a_LastCond stays -1 except when no usable zone is found, where it becomes
    ''' 0.
    ''' </summary>
    Private Function EDTZONE_MT(ByRef a_itype As Short, ByRef a_LastCond As Short) As Short

        '　機能      ゾーニング情報の編集と表示
        '　引数      a_itype     (B)   -
        '            A_LastCond    (I)   -
        '  返り値    a_LastCond    (O)   空調負荷データタイプ
        '
        '   備考
        Dim HM(6) As Single
        Dim i As Short, ZAcpS As Short, Gcnt As Short, hour As Short, tmp As String
        Dim LoadState As Short

        AppMain.GBLDebugTrace.ZZEnt("EDTZONE_MT")
        a_LastCond = -1
        ZAcpS = 0

        Call InitDTSet(a_itype, ROOMDATA, ROOMZONE, Zone, qm, grp1dt, grp3dt, grp4dt, qmo)
        Call InitDTSetACPMT(ACPMDATA, grp2pdt, grp4dt, SKATA)

        '----- UNIT に該当部分は PVT_IsMPacGUnitR = False なら取得されない -----
        For i = 1 To 5
            ' Database data for zones 1..5 is always loaded, and row 6 only when the GU unit is
            ' active. Any negative status aborts with that status.
            LoadState = AceMPSubM.GetDBWBMT(4, 0, ACPMDATA(i), ROOMDATA, ROOMZONE)
            If LoadState < 0 Then ZAcpS = LoadState : GoTo EDTZONE_MT_Exit

        Next i

        '----- UNIT の取得 -----
        If PVT_IsMPacGUnitR = True Then
            LoadState = AceMPSubM.GetDBWBMTGU(4, 0, ACPMDATA(6), ROOMDATA, ROOMZONE)
            If LoadState < 0 Then ZAcpS = LoadState : GoTo EDTZONE_MT_Exit
        End If

        '最大ゾーン数の計算
        MaxG = 0
        For i = 1 To 5
            '   if "グループがあり"かつ"状態がOKなら最大ゾーン数+１"
            If ((Zone(i).UseNo >= 90) Or (Zone(i).UseNo = 0)) And (grp4dt(1, i) <> -1) Then
                MaxG = MaxG + 1
            End If
        Next i

        '雛形チェック関数回避エラー処理
        If MaxG = 0 Then
            tmp = "各室負荷のゾーニングデータが不適当です。" & vbCr & "中断します。"
            MsgBox(tmp, MsgBoxStyle.OKOnly Or MsgBoxStyle.Exclamation, My.Application.Info.ProductName)
            a_LastCond = 0
            ' The jump passes the return assignment, so the function returns the Short default of
            ' 0.
            GoTo EDTZONE_MT_End
        End If

        '吹出：サイド・アップ
        If MaxG = 1 Then cmdDELHOUI.Enabled = False

        ' Room area is the base for the outdoor-air estimate and the load split that follow.
        Area = ROOMDATA.ROOM.MENSEKI

        CalKankiGaikiFuka(grp1dt, grp3dt, ROOMDATA, Area, qmo, qmg)

        ' Key 31 is forced with the literals 2 and 1, the same recalculation that the Compute
        ' routines run for zoning changes.
        FukaBuntan(31, MaxG, 2, 1, grp3dt, grp4dt, qm, Zone, Area, qmo, qmg)

        For Gcnt = 1 To MaxG
            ' SenteiFlag is zero-based, so zone Gcnt reads index Gcnt-1. A zero flag sets
            ' Plan.hour to -1 before SetACPIMT builds the records.
            If ROOMZONE.SenteiFlag(Gcnt - 1) = 0 Then
                ACPMDATA(Gcnt).Plan.hour = -1
            End If
        Next

        '----- UNIT に該当部分は PVT_IsMPacGUnitR = False なら取得されない -----
        If PVT_IsMPacGUnitR = True And (ROOMZONE.SenteiFlagGU = 0) Then ACPMDATA(6).Plan.hour = -1


        Call SetACPIMT(ACPMDATA, qm, grp1dt, grp3dt, grp4dt, Area, qmg)

        For Gcnt = 1 To PVT_GRows
            If Gcnt > MaxG Then
                If PVT_IsMPacGUnitR = True Then
                    If Gcnt <> 6 Then Continue For '--- 空調 OR GU -----
                Else
                    Continue For '--- 空調ONLY -----
                End If
            End If

            ' Zones with IsMPacInSantei true skip selection and keep the machine data and SKATA
            ' set during initialisation.
            If ROOMZONE.IsMPacInSantei(Gcnt) = False Then
                LoadState = SelectAcpSubMulti.SelectACPMT(ACPMDATA(Gcnt), ACPDM, hour)

                If LoadState < 0 Then ZAcpS = LoadState : GoTo EDTZONE_MT_Exit
                '暖冷フラグ(計算方法）がHCのみの時、冷房容量を0とする
                If ROOMDATA.ACN.Calc = 3 Or ROOMDATA.ACN.Calc = 6 Then
                    ACPMDATA(Gcnt).MachineM.CapaC = 0
                ElseIf ROOMDATA.ACN.Calc = 2 Or ROOMDATA.ACN.Calc = 5 Then
                    ACPMDATA(Gcnt).MachineM.CapaH = 0
                End If
                ' hour = -1 replaces the model code with asterisks, as in ComputeACPM.
                If hour = -1 Then ACPMDATA(Gcnt).MachineM.Kataban = "********"

                SKATA(Gcnt) = Mid$(ACPMDATA(Gcnt).MachineM.Kataban, 5, Len(ACPMDATA(Gcnt).MachineM.Kataban) - 4)
            End If
        Next

        Editzone_Disp2(grp1dt)
        Editzone_Disp3(a_itype, 0, Zone, qm, grp1dt, HM, grp3dt, grp4dt, SKATA)

        Disp_ACPMDetails(ACPMDATA, ROOMDATA, Zone) 'OHBYS_H11

        ' Load-move controls are enabled from the zone count and group states.
        MoveFukaEnabled(MaxG, Zone, grp4dt) 'OHBYS_H19

        ' With a_Rkey 0, a later ComputeACP/ComputeACPM call runs the outdoor-air estimate and
        ' final split but skips the first split.
        a_Rkey = 0

EDTZONE_MT_Exit:
        EDTZONE_MT = ZAcpS
        AppMain.GBLDebugTrace.ZZExit("EDTZONE_MT " & CStr(ZAcpS))
EDTZONE_MT_End:
    End Function

    ''' <summary>
    ''' Sets a_LastCond to 0 when the room code is unique, -1 when it is blank, and -2 when another
    ''' row already uses it.
    ''' </summary>
    Private Sub CheckDupRoomKigou(ByRef tmp As String, ByRef a_LastCond As Short)
        '   機能     新規ルーム符号が重複していないかをチェックする
        '  入力       符号
        Dim i As Short

        AppMain.GBLDebugTrace.ZZEnt("CheckDupRoomKigou")
        a_LastCond = 0

        ' A code made only of spaces counts as blank.
        If RTrim(tmp) = "" Then
            a_LastCond = -1
        Else
            ' i is 1-based while sheet rows are 0-based, so row i-1 is tested. The selected row,
            ' shifted by +1, is skipped so the room is not compared with itself. The room list
            ' must have a current selection.
            For i = 1 To frmMSelRoom.spdMRoom_Sheet1.RowCount
                If i <> frmMSelRoom.spdMRoom_Sheet1.GetSelection(0).Row + 1 Then
                    ' Column 1 holds room codes. Trailing spaces are trimmed on both sides, so "A1
                    ' " matches "A1", but leading spaces still count.
                    If RTrim(frmMSelRoom.spdMRoom_Sheet1.Cells(i - 1, 1).Text) = RTrim(tmp) Then
                        a_LastCond = -2
                        Exit For
                    End If
                End If
            Next
        End If

        AppMain.GBLDebugTrace.ZZExit("CheckDupRoomKigou " & CStr(a_LastCond))
    End Sub

End Class
