' Works out per-zone cooling and heating loads for up to five zone columns, then uses them to pick
' fan-coil units and to show the results on the room input form. EDTZONE_UT runs first: it loads
' the zone data, counts usable zones into MaxG, splits the loads and draws the zone grid.
' ComputeFCU then recalculates the loads unless a_Rkey is 21 or 35, builds conditions with
' SetFCUC, runs SelectionFCU for each zone and refreshes the grid and the detail sheet. SetACPI
' fills ACPInformRec entries from the same qm, qmg and grp4dt arrays, so those arrays must be
' filled before either builder reads them.
Imports System.Math
Imports FarPoint.Win.Spread
Imports System.Runtime.InteropServices
Imports System.Windows.Forms
Imports ACE_R3.TypAcp
Imports ACE_R3.AceSanteiDspSub
Imports ACE_R3.InputManSub
Imports ACE_R3.TypAck
Imports ACE_R3.ACUInpWizard
Imports ACE_R3.ACUInpRoom
Imports ACE_R3.TypAcsdu
Imports ACE_R3.SelectSDUSub
Imports ACE_R3.SelectFcuSub
Imports ACE_R3.ACUINP

Partial Class frmMInpRoom
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Skips each of zones 1 to 5 whose grp4dt(1, i) is -1. For every other zone, grp4dt(3, i) must
    ''' be nonzero, because it divides every per-unit figure and is also stored in Plan.n.
    ''' </summary>
    Private Sub SetACPI(ByRef ACPI() As typAcp.ACPInformRec, ByRef qm(,) As Integer, ByRef grp1dt() As Single, ByRef grp2dt(,) As Single, ByRef grp3dt(,) As Single, ByRef grp4dt(,) As Short, ByRef Area As Single, ByRef qmg(,) As Integer)
        Dim i As Short
        Dim j, qmk, qh As Integer
        Dim k As Short
        Dim l, m As Short
        Dim qmr As Integer
        Dim maxqh As Single
        Dim gs1, gs2 As Double
        Dim qmg11, qmg12 As Integer
        Const PROC_NAME = "SetACPI"

        AppMain.GBLDebugTrace.ZZEnt(PROC_NAME)
        For i = 1 To 5
            ACPI(i).houi = grp4dt(1, i)

            '//各室ゾーンがある場合のみ
            If grp4dt(1, i) = -1 Then GoTo NextACPISet


            ACPI(i).Plan.n = grp4dt(3, i)

            ' Heating total per unit. Example: qm(6) 1000 plus qmg(11) 200 plus qmg(12) 100, with
            ' grp4dt(3) = 2, gives qh = 650.
            qh = CInt((qm(6, i) + qmg(11, i + 5) + qmg(12, i + 5)) / grp4dt(3, i))
            If ACPI(i).Plan.Qh = qh And ACPI(i).Plan.hour > 0 Then
                k = ACPI(i).Plan.hour
                j = qm(k, i) + qm(k + 6, i) + qmg(k, i + 5)
            Else
                ' Finds the slot from 1 to 4 with the largest sensible-plus-latent sum. The strict
                ' < keeps the earliest slot on a tie. Example: sums 500, 700, 700, 600 give k = 2.
                j = qm(1, i) + qm(7, i) + qmg(1, i + 5)
                k = 1
                For l = 2 To 4
                    If j < qm(l, i) + qm(l + 6, i) + qmg(l, i + 5) Then
                        j = qm(l, i) + qm(l + 6, i) + qmg(l, i + 5)
                        k = l
                    End If
                Next l

                ACPI(i).Plan.hour = k
            End If

            If GBL_KEITOU.NaibufukaKoryo = 1 Then
                gGetGaichokiFuka(GBL_KEITOU, ROOMDATA, grp1dt(6), grp3dt(1, i), Area, qmg11, qmg12)
            End If

            ' qmg11 and qmg12 are filled only when the flag is 1, and they are read only under the
            ' same flag.
            If GBL_KEITOU.NaibufukaKoryo = 1 Then
                qmk = j + qmg11 + qmg12
            Else
                qmk = j
            End If

            qmr = CInt(Round.AROUND(qmk / grp4dt(3, i), 1))
            ACPI(i).Plan.qm = qmr


            ' Fills the shared gblAcps tables for each slot, adding the same qmg11 + qmg12 to
            ' every slot when the flag is 1.
            For m = 1 To 4
                If GBL_KEITOU.NaibufukaKoryo = 1 Then
                    gblAcps.GBL_qmOA(m, i) = qmg(m, i + 5) + qmg11 + qmg12
                Else
                    gblAcps.GBL_qmOA(m, i) = qmg(m, i + 5)
                End If

                gblAcps.GBL_qmsyukei(m, i) = qm(m, i) + qm(m + 6, i)
            Next m


            '出力能力
            maxqh = Round.AROUND(ACPI(i).Plan.qm * ACPI(i).Plan.cK4 * ACPI(i).Plan.cK5, 1)
            ' cK4 and cK5 are read from the existing Plan rather than set here, so they must
            ' already hold their factors.
            ACPI(i).Plan.Hc = RoundExtention(CInt(maxqh), 1)

            ACPI(i).Plan.Qh = qh
            maxqh = Round.AROUND(ACPI(i).Plan.Qh * ACPI(i).Plan.hK4 * ACPI(i).Plan.hK5, 1)
            ACPI(i).Plan.hh = RoundExtention(CInt(maxqh), 1)
            ' Both OA entries are reset so that a zone whose Calc matches neither list ends at 0.
            ' OA(0) is set for Calc 1, 2, 4 and 5, and OA(1) for Calc 1, 3, 4 and 6. For example,
            ' Calc 4 sets both and Calc 3 sets only OA(1).
            ACPI(i).Plan.OA(0) = 0
            ACPI(i).Plan.OA(1) = 0
            If gblIsPacGaichoKi(GBL_KEITOU) = False Then  '//Pac外張負荷対応外調機計算
                If ROOMDATA.ACN.Calc = 1 Or ROOMDATA.ACN.Calc = 2 Or ROOMDATA.ACN.Calc = 4 Or ROOMDATA.ACN.Calc = 5 Then
                    ' Takes the share of grp1dt(6) given by this zone's grp3dt(1, i) over Area,
                    ' divided per unit. Example: 600 × 30 / 120 / 2 = 75.
                    ACPI(i).Plan.OA(0) = CInt(grp1dt(6) * grp3dt(1, i) / Area / grp4dt(3, i))
                End If
                If ROOMDATA.ACN.Calc = 1 Or ROOMDATA.ACN.Calc = 3 Or ROOMDATA.ACN.Calc = 4 Or ROOMDATA.ACN.Calc = 6 Then
                    ACPI(i).Plan.OA(1) = CInt(grp1dt(6) * grp3dt(1, i) / Area / grp4dt(3, i))
                End If
            End If
            ' Reads the form-level grp2pdt rows 7 and 8, not the grp2dt parameter.
            ACPI(i).Plan.OAforGS = grp2pdt(7, i) / grp4dt(3, i)
            ACPI(i).Plan.OaforGs2 = grp2pdt(8, i) / grp4dt(3, i)
            If ACPI(i).Plan.kashituFlag = 0 Then
                gs1 = gdGetKasitsuOA(ACPI(i).Plan)
                gs2 = 1.2 * ACPI(i).Plan.OaforGs2 * (ACPI(i).Plan.xi - ACPI(i).Plan.woX)
            Else
                gs1 = 1.2 * ACPI(i).Plan.OA(1) * (ACPI(i).Plan.xi - gsGetKasitsuX(ACPI(i).Plan))
                gs2 = 0
            End If

            If ACPI(i).Plan.Kata <> grp4dt(2, i) Then
                ACPI(i).Machine.Kataban = "********"
            End If

            ACPI(i).Plan.Gs = Round.DROUND(gs1 + gs2, 10)
            ACPI(i).Plan.Kata = grp4dt(2, i)
            ' grp4dt holds these values as tenths in Short form. For example, 35 becomes 3.5.
            ACPI(i).Plan.Kouteisa = grp4dt(6, i) / 10
            ACPI(i).Plan.haikan = grp4dt(7, i) / 10
            ACPI(i).Plan.Hojo = grp4dt(5, i)
            ACPI(i).Machine.hekW = grp4dt(8, i) / 10 '出力能力 合計最大を予備に弾く

NextACPISet:
        Next i
        AppMain.GBLDebugTrace.ZZExit(PROC_NAME)
    End Sub

    ''' <summary>
    ''' Returns 0 on success, or the first negative code from SelectionFCU. In that failure case the
    ''' zone grid and the detail sheet are not redrawn.
    ''' </summary>
    Private Function ComputeFCU(Optional ByRef ig1 As Short = 0, Optional ByRef ig2 As Short = 0) As Short
        Dim i As Short
        Dim rcd As Short
        Dim tcode As Short
        Dim QUID As Short
        Const tProc_Name = "ComputeFCU"

        AppMain.GBLDebugTrace.ZZEnt(tProc_Name)
        ComputeFCU = 0

        ' When a_Rkey is 21 or 35, the existing qm and qmg are reused. When it is 31, FukaBuntan
        ' runs both before and after CalKankiGaikiFuka.
        If a_Rkey <> 21 And a_Rkey <> 35 Then
            If a_Rkey = 31 Then FukaBuntan(a_Rkey, MaxG, ig1 - 2, ig2, grp3dt, grp4dt, qm, Zone, Area, qmo, qmg)

            CalKankiGaikiFuka(grp1dt, grp3dt, ROOMDATA, Area, qm, qmg)
            FukaBuntan(a_Rkey, MaxG, ig1 - 2, ig2, grp3dt, grp4dt, qm, Zone, Area, qmo, qmg)
        End If
        '//↓室負荷がない場合は計算してしまっているが、計算時に分かるように計算結果にフラグを付ける必要ある？
        SetFCUC(PVT_Itype, FCUDATA, qm, grp2dt, grp4dt)
        ' Starts at zone 1 when Syukei is 20103, and otherwise at PVT_Itype. It stops at MaxG.
        For i = IIf(GBL_KEITOU.Syukei = 20103, 1, PVT_Itype) To MaxG


            rcd = SelectionFCU(ROOMDATA.RoomIn.RSDB, ROOMDATA.RoomIn.RWDB, FCUDATA(i), FCUS, QUID)
            If rcd < 0 Then
                ComputeFCU = rcd
                GoTo ComputeFCU_Exit
            End If
            ' A QUID of -1 marks the model as unset. SKATA then takes the fifth character of
            ' Kataban, which is "*" for the marker.
            If QUID = -1 Then '//再計算ボタンで呼び出された場合、出力ルーフと違ってComputeFCUの中でデータを代入している。
                FCUDATA(i).Kataban = "********"
            End If
            SKATA(i) = Mid(FCUDATA(i).Kataban, 5, 1)
        Next i

        ' tcode is never assigned here, so 0 is passed.
        Editzone_Disp3(PVT_Itype, tcode, Zone, qm, grp1dt, grp2dt, grp3dt, grp4dt, SKATA)

        Disp_FCUDetails(PVT_Itype, FCUDATA, ROOMDATA, Zone)
ComputeFCU_Exit:
        AppMain.GBLDebugTrace.ZZExit(tProc_Name & " ")
    End Function

    ''' <summary>
    ''' Builds one FCUConditionRec for each active zone column. It also reads the form-level grp1dt,
    ''' grp3dt and Area, which are not parameters.
    ''' </summary>
    Private Sub SetFCUC(ByRef a_itype As Short, ByRef FCUC() As typAcf.FCUConditionRec, ByRef qm(,) As Integer, ByRef grp2dt() As Single, ByRef grp4dt(,) As Short)
        Dim i As Short
        Dim j As Integer
        Dim k As Double
        Dim m As Integer
        Dim n As Integer
        Dim l As Short
        Dim c As Short
        Dim qh As Short
        Dim qhmx As Short
        Dim mz, nz As Integer
        Dim sdudata As SDUInformRec
        Dim tmp As Integer
        Dim tmp2 As Integer
        Const PROC_NAME = "SetFCUC"

        AppMain.GBLDebugTrace.ZZEnt(PROC_NAME)

        ' When SDU calculation is on, two constant loads are added later to every slot. Each one
        ' is grp1dt(6) times a temperature difference divided by 3; for example, 300 × 10 / 3 =
        ' 1000. A negative heating addition is clamped to 0.
        If PVT_ISSDUSantei = True Then
            SDUReadByParentNo(sdudata, GBL_KEITOU.ParentNo)
            tmp = CInt(grp1dt(6) * AROUND(sdudata.Ventirate.t4cDB - sdudata.AirPicture.Airc(0).t, 10.0F) / 3)
            tmp2 = CInt(grp1dt(6) * AROUND(sdudata.AirPicture.Airh(0).t - sdudata.AirPicture.Airh(5).t, 10.0F) / 3)
            If tmp2 < 0 Then tmp2 = 0
        Else
            tmp = 0
        End If

        For i = 1 To 5
            FCUC(i).houi = grp4dt(1, i)
            If grp4dt(1, i) = -1 Then GoTo SetFCUC_NEXT

            ' qhmx is the peak slot of the sensible rows 1 to 4 alone. qh is the peak slot of the
            ' sensible plus latent sums. A strict < keeps the earliest slot on a tie.
            j = qm(1, i)
            qhmx = 1
            For l = 2 To 4
                If j < qm(l, i) Then
                    j = qm(l, i)
                    qhmx = l
                End If
            Next l

            m = j
            j = qm(1, i) + qm(7, i)
            qh = 1
            For l = 2 To 4
                If j < qm(l, i) + qm(l + 6, i) Then
                    j = qm(l, i) + qm(l + 6, i)
                    qh = l
                End If
            Next l
            n = j

            ' mz is added to the sensible figure, and mz + nz to the total.
            If GBL_KEITOU.NaibufukaKoryo = 1 Then
                gGetGaichokiFuka(GBL_KEITOU, ROOMDATA, grp1dt(6), grp3dt(1, i), Area, mz, nz)
            End If
            If GBL_KEITOU.NaibufukaKoryo = 1 Then
                For c = 1 To 4
                    FCUC(i).cSH(c - 1) = qm(c, i) + mz
                    FCUC(i).CTH(c - 1) = qm(c, i) + qm(c + 6, i) + mz + nz
                Next c
            Else
                For c = 1 To 4
                    FCUC(i).cSH(c - 1) = qm(c, i)
                    FCUC(i).CTH(c - 1) = qm(c, i) + qm(c + 6, i)
                Next c
            End If
            ' maxcSH and maxcTH are 1-based slot numbers, while cSH and CTH are 0-based, hence the
            ' -1 when indexing below.
            FCUC(i).maxcSH = qhmx
            FCUC(i).maxcTH = qh
            FCUC(i).HTH = CInt(qm(6, i))

            ' The same tmp is added to every slot, so the peak slots chosen above stay the peaks.
            If PVT_ISSDUSantei = True Then
                For c = 1 To 4
                    FCUC(i).cSH(c - 1) = FCUC(i).cSH(c - 1) + tmp
                    FCUC(i).CTH(c - 1) = FCUC(i).CTH(c - 1) + tmp
                Next c
                FCUC(i).HTH = FCUC(i).HTH + tmp2
            End If

            ' Applies the factors k4 and k5 and divides by 10. Int then keeps whole tens. Example:
            ' a rounded quotient of 135.7 gives 135, so qfcSH = 1350.
            k = DROUND(FCUC(i).cSH(FCUC(i).maxcSH - 1) * grp2dt(3) * grp2dt(4) / 10.0#, 1)


            FCUC(i).qfcSH = CInt(Int(k) * 10)

            k = DROUND(FCUC(i).CTH(FCUC(i).maxcTH - 1) * grp2dt(3) * grp2dt(4) / 10.0#, 1)
            FCUC(i).qfcTH = CInt(Int(k) * 10)
            k = DROUND(FCUC(i).HTH * grp2dt(3) * grp2dt(4) / 10.0#, 1)
            FCUC(i).qfhTH = CInt(Int(k) * 10)

            ' Per-unit values are truncated to tens in the same way. Example: 1350 with 2 units
            ' gives 67.5, then Int gives 67, so the result is 670.
            k = DROUND(FCUC(i).qfcSH / grp4dt(3, i) / 10.0#, 1)
            FCUC(i).qfcSHN = Int(k) * 10

            k = DROUND(FCUC(i).qfcTH / grp4dt(3, i) / 10.0#, 1)
            FCUC(i).qfcTHN = CInt(Int(k) * 10)
            k = DROUND(FCUC(i).qfhTH / grp4dt(3, i) / 10.0#, 1)
            FCUC(i).qfhTHN = CInt(Int(k) * 10)
            ' Rows 2, 5, 9 and 6 of grp4dt are the same settings that InpCtrl_FCU設置形 edits.
            FCUC(i).n = grp4dt(3, i)
            FCUC(i).Kata = grp4dt(2, i)
            FCUC(i).ChyouseiNo = grp4dt(5, i)
            FCUC(i).WaterCal = grp4dt(9, i)
            FCUC(i).fanspeed = grp4dt(6, i)
            FCUC(i).tcw = grp2dt(1)
            FCUC(i).tww = grp2dt(2)
            FCUC(i).k4 = grp2dt(3)
            FCUC(i).k5 = grp2dt(4)
SetFCUC_NEXT:
        Next i
        AppMain.GBLDebugTrace.ZZExit(PROC_NAME)
    End Sub

    ''' <summary>
    ''' Loads the dialog hidden and seeds it with rows 2, 5, 9 and 6 of column ig2, plus the
    ''' cboSuion(1) text as a Short (CShort throws on non-numeric text). grp4dt changes only when
    ''' the dialog ends with lcond True.
    ''' </summary>
    Private Sub InpCtrl_FCU設置形(ByRef ig2 As Short, ByRef lcond As Boolean)
        Dim i, j, k, l As Short
        Dim MT As Short
        Const PROC_NAME = "InpCtrl_FCU設置形"

        AppMain.GBLDebugTrace.ZZEnt(PROC_NAME)
        frmFCUsetDialog.FormLoad()
        frmFCUsetDialog.Hide()
        MT = CShort(cboSuion(1).Text)
        Call frmFCUsetDialog.SetArg(grp4dt(2, ig2), grp4dt(5, ig2), grp4dt(9, ig2), grp4dt(6, ig2), MT)

        ' A nonzero OndosaFlag disables the sensible/total choice and both adjustment options, and
        ' relabels the first option.
        If GBL_KEITOU.OndosaFlag <> 0 Then  '　FCU入力画面から流用の場合
            frmFCUsetDialog._optKeisiki_2.Enabled = False  '　顕熱・全熱処理の選択ができないようにする
            frmFCUsetDialog._optCyousei2_1.Text = "水量は負荷に基づく  Δtc=7℃"
            frmFCUsetDialog._optCyousei2_1.Enabled = False
            frmFCUsetDialog._optCyousei2_2.Enabled = False
        End If

        Call frmFCUsetDialog.ShowDialog()

        lcond = frmFCUsetDialog.GetEndStatus

        If lcond = True Then
            ' GetArg returns its values in the order rows 2, 5, 9, 6, which matches the order
            ' SetArg received them.
            Call frmFCUsetDialog.GetArg(j, k, l, i)
            grp4dt(2, ig2) = j
            grp4dt(5, ig2) = k
            grp4dt(9, ig2) = l
            grp4dt(6, ig2) = i
        End If
        Call frmFCUsetDialog.Close()
        AppMain.GBLDebugTrace.ZZExit(PROC_NAME & " " & lcond)
    End Sub
    ''' <summary>
    ''' Writes one tab-delimited row per zone into sheet rows 4 to 8 (i + 3), across 14 columns. A
    ''' zone with no text has its row cleared. FrmActivateFlag is 0 while the sheet is being
    ''' rewritten.
    ''' </summary>
    Private Sub Disp_FCUDetails(ByRef a_itype As Short, ByRef FCUC() As typAcf.FCUConditionRec, ByRef ROOMDATA As typAcr.RoomConditionRec, ByRef Zone() As typAcz.ZoneInfRec)
        Dim i As Short
        Dim tdsp3, tdsp4, tdsp5, tmsg As String
        Const PROC_NAME = "Disp_FCUDetails"

        AppMain.GBLDebugTrace.ZZEnt(PROC_NAME)
        FrmActivateFlag = 0
        tdsp3 = "床置,天井,ﾛｰﾎﾞｲ,ｶｾｯﾄ"
        tdsp4 = "二方弁(二),流量調整弁,調整用弁無,二方弁(比),定流量弁"
        tdsp5 = "高中低"
        spdFCUDetails.SuspendLayout()
        For i = 1 To 5
            tmsg = ""
            ' When a_itype is 2 and Syukei is not 20103, row 1 shows a fixed ACU line of dashes
            ' instead of unit data.
            If i = 1 And (a_itype = 2 And GBL_KEITOU.Syukei <> 20103) Then
                tmsg = "ACU " & vbTab & "------" & vbTab & "----" & _
                "" & vbTab & "--------" & vbTab & "--" & vbTab & "--"
                tmsg = tmsg & vbTab & "----" & vbTab & "----" & vbTab & _
                    "------" & vbTab & "------" & vbTab & "------" & _
                    vbTab & "------" & vbTab & "------" & vbTab & "------" & _
                    vbTab & "------" & vbTab & "------" & vbTab & "------"
            ElseIf ((TypAcsdu.gblIsSDU And i > 1) = False) And 0 <= FCUC(i).houi And FCUC(i).houi <= 16 Then
                If Zone(i).UseNo >= 90 Or i = 1 Then

                    ' houi is 0-based, so MidDelim receives houi + 1.
                    tmsg = MidDelim(gblAce.GBL_HouiKigou, FCUC(i).houi + 1)
                    ' A zone with no cooling total and no heating total shows dashes instead of
                    ' unit data.
                    If FCUC(i).qfcTH <> 0 Or FCUC(i).qfhTH <> 0 Then
                        tmsg = tmsg & vbTab & Strings.Left(FCUC(i).Kataban, 6)
                        tmsg = tmsg & vbTab & MidDelim(tdsp3, FCUC(i).Kata)
                        tmsg = tmsg & vbTab & MidDelim(tdsp4, FCUC(i).ChyouseiNo)
                        ' fanspeed 1 to 3 picks one character of tdsp5. For example, 2 gives "中".
                        tmsg = tmsg & vbTab & Mid(tdsp5, FCUC(i).fanspeed, 1)
                        tmsg = tmsg & vbTab & Strf(FCUC(i).n, 2, 0)
                        ' FCUC is passed ByRef, so zeroing the flow and loss for a marker model
                        ' also changes the caller's data.
                        If Mid(FCUC(i).Kataban, 1, 8) = "********" Then
                            FCUC(i).Suiryou = 0 : FCUC(i).Sonshitsu = 0
                        End If
                        tmsg = tmsg & vbTab & Strf(FCUC(i).Suiryou, 5, 2)
                        tmsg = tmsg & vbTab & Strf(FCUC(i).Sonshitsu, 4, 1)
                        tmsg = tmsg & vbTab & strform(W_to_kW(FCUC(i).CapaCSH), 7, 2)
                        tmsg = tmsg & vbTab & strform(W_to_kW(FCUC(i).CapaCTH), 7, 2)
                        tmsg = tmsg & vbTab & strform(W_to_kW(FCUC(i).CapaHTH), 7, 2)
                        tmsg = tmsg & vbTab & strform(W_to_kW(FCUC(i).qfcSHN), 7, 2)
                        tmsg = tmsg & vbTab & strform(W_to_kW(FCUC(i).qfcTHN), 7, 2)
                        tmsg = tmsg & vbTab & strform(W_to_kW(FCUC(i).qfhTHN), 7, 2)
                    Else
                        tmsg = "----" & vbTab & "------" & vbTab & "----" & _
                        "" & vbTab & "--------" & vbTab & "--" & vbTab & "--"
                        tmsg = tmsg & vbTab & "----" & vbTab & "----" & vbTab & _
                        "------" & vbTab & "------" & vbTab & "------" & _
                        vbTab & "------" & vbTab & "------" & vbTab & "------"
                    End If

                End If
            End If
            If tmsg <> "" Then
                setSPDClip(spdFCUDetails_Sheet1, i + 3, 0, 1, 14, tmsg)
            Else
                spdFCUDetails_Sheet1.ClearRange(i + 3, 0, 1, 14, True)

            End If

        Next i

        ' Row 4 is the first zone row.
        spdFCUDetails_Sheet1.SetActiveCell(4, 0)
        spdFCUDetails_Sheet1.AddSelection(4, 0, 1, spdFCUDetails_Sheet1.ColumnCount)


        ' The display is enabled or disabled according to zone 1's KeisanKubun only.
        Call gDisableDispByCalc(Me, System.Reflection.MethodBase.GetCurrentMethod.Name, FCUC(1).KeisanKubun, -1)


        spdFCUDetails_Sheet1.Cells(0, 0).Text = "  FCU" & vbCrLf & "  設置" & vbCrLf & "  方位"
        spdFCUDetails_Sheet1.Cells(0, 5).Text = "台" + vbCrLf & "数" + vbCrLf + "　" + vbCrLf + "Ｎ"
        spdFCUDetails_Sheet1.Cells(0, 6).Text = "  水量" + vbCrLf + "  [l/min]"
        spdFCUDetails.ResumeLayout()
        FrmActivateFlag = 1
        AppMain.GBLDebugTrace.ZZExit(PROC_NAME)
    End Sub
    ''' <summary>
    ''' Sets PVT_Itype to 4 and a_LastCond to -1, or to 0 when no zone is usable. The usable-zone
    ''' count MaxG bounds the selection loop in ComputeFCU.
    ''' </summary>
    Private Sub EDTZONE_UT(ByRef ISAN As Short, ByRef a_LastCond As Short)
        Dim i As Short
        Dim msg As String
        Const PROC_NAME = "EDTZONE_UT"

        AppMain.GBLDebugTrace.ZZEnt(PROC_NAME)
        PVT_Itype = 4
        a_LastCond = -1

        InitDTSet(PVT_Itype, ROOMDATA, ROOMZONE, Zone, qm, grp1dt, grp3dt, grp4dt, qmo)
        MaxG = 0
        For i = 1 To 5
            ' A zone is counted when its UseNo is 0 or at least 90 and grp4dt(1, i) is not -1. For
            ' example, UseNo values 0, 95 and 30 count 2 zones.
            If (Zone(i).UseNo < 90 And Zone(i).UseNo <> 0) Or grp4dt(1, i) = -1 Then GoTo EDTZONE_Cont
            MaxG = MaxG + 1
EDTZONE_Cont:
        Next i

        If MaxG = 0 Then
            msg = "各室負荷のゾーニングデータが不適当です。" & vbCr & "中断します。"
            MsgBox(msg, MsgBoxStyle.Exclamation, My.Application.Info.ProductName)
            a_LastCond = 0
            GoTo EDTZONE_Exit
        End If
        ' With a single zone, the delete-orientation button is disabled.
        If MaxG = 1 Then
            cmdDELHOUI.Enabled = False
        End If


        '  FCU負荷分類初期表示

        Area = ROOMDATA.ROOM.MENSEKI
        Call CalKankiGaikiFuka(grp1dt, grp3dt, ROOMDATA, Area, qm, qmg)

        ' Uses the same FukaBuntan sequence as ComputeFCU's a_Rkey 31 path, with fixed arguments.
        Call FukaBuntan(31, MaxG, 5 - 3, 1, grp3dt, grp4dt, qm, Zone, Area, qmo, qmg)
        Call Editzone_Disp2(grp1dt)
        Call Editzone_Disp3(PVT_Itype, 0, Zone, qm, grp1dt, grp2dt, grp3dt, grp4dt, SKATA)

        ' Resetting a_Rkey to 0 makes the next ComputeFCU recalculate the loads.
        a_Rkey = 0
        AppMain.GBLDebugTrace.ZZExit(PROC_NAME & " " & CStr(a_LastCond))
EDTZONE_Exit:

    End Sub

End Class
