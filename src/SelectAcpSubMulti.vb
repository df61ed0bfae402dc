' Computes capacity correction rates and selects indoor and outdoor multi-unit models from records
' in the master file ACPSELMT.ACE. Indoor selection (SelectACPMT, SelectACPMT_UPDOWN) first runs
' Calc能力補正_室内, which turns the plan load Hc/hh into required capacities and stores the indoor
' rates in MachineM. Outdoor selection (SelectACPMTK) runs Calc能力補正_屋外, which sums the already
' chosen indoor units in ACPI(1..ACPNum) and corrects ACPI(0)'s load by outdoor and piping rates.
' So indoor units must be selected before the outdoor unit. The Load functions only find an
' existing Kataban within the same record ranges, and pvtACPI0_Back keeps a copy of ACPI(0) taken
' during outdoor selection.
Imports System.Math
Module SelectAcpSubMulti
    ''' <summary>
    ''' Set to a clone of ACPI(0) whenever a candidate outdoor record passes the capacity check but
    ''' fails Distribute_MultiInside, with Kataban overwritten by that record's Kataban.
    ''' SelectACPMTK sets its KUMIFLAG to 2 at the start of every run.
    ''' </summary>
    Public pvtACPI0_Back As typAcp.ACPMInformRec
    Public pvtKatabanBack(,) As String     '組合時

    ''' <summary>
    ''' Returns through js/je the master record range to search, and through rHc/rHh the load
    ''' divided (or multiplied, for houi 50) by the indoor correction rate. The same rates go into
    ''' ACPI.MachineM, where Distribute_MultiInside and Total_MultiInside later read IAcr/IAhr back
    ''' to rebuild each unit's requirement.
    ''' </summary>
    Private Sub Calc能力補正_室内(ByRef ACPI As typAcp.ACPMInformRec, ByRef rHc As Integer, ByRef rHh As Integer, ByRef js As Short, ByRef je As Short)
        Dim KINDC, KINDH As Short
        Dim REVc As Single
        Dim Hc, hh As Integer

        Dim Ahr(3) As Single
        Dim Acr(3) As Single

        ' KINDC must be filled here before the GHP cooling branch below passes it to
        ' Calc_ACP_Revise. KINDH is not used in this method.
        Call GetSelectRangeIn(ACPI, js, je, KINDC, KINDH)                   '//室内機選定領域取得
        '---能力補正 Start------------------------------------------------
        If ACPI.houi = 50 Then                                                      '//冷房、暖房区分
            Call Calc_ACPM_REV_GU(ACPI.Plan, Acr(2), Ahr(2))
        Else
            ' For EG = 0, Calc_ACPM_REV6 gives both rates. Otherwise cooling uses Calc_ACP_Revise
            ' when AcCEWB <= 19 and the linear WB19Over formula above 19, while heating always
            ' uses Calc_ACPM_REV7.
            If ACPI.Plan.EG = 0 Then                                                '//商用機
                Call Calc_ACPM_REV6(ACPI.Plan.AcCEWB, ACPI.Plan.AcHEDB, Acr(2), Ahr(2))
            Else
                If ACPI.Plan.AcCEWB <= 19 Then                                             '//GHP用
                    REVc = ACPI.Plan.AcCEWB
                    Call Calc_ACP_Revise(KINDC, REVc, Acr(2))
                Else
                    Call Calc_ACPM_REV7_WB19Over(ACPI.Plan.AcCEWB, Acr(2))
                End If

                Call Calc_ACPM_REV7(ACPI.Plan.AcHEDB, Ahr(2))                      '//GHP用
            End If
        End If
        Hc = ACPI.Plan.Hc : hh = ACPI.Plan.hh
        '室内機
        ACPI.MachineM.OAcr = 0.0         '//'// (%) 有効冷房運転率 Add 2008/12/08
        ACPI.MachineM.OAhr = 0.0         '//'// (%) 有効暖房運転率 Add 2008/12/08
        ACPI.MachineM.IAcr = Acr(2)      '//'// (%) 冷房運転率 Add 2008/12/08
        ACPI.MachineM.IAhr = Ahr(2)      '//'// (%) 暖房運転率 Add 2008/12/08
        ACPI.MachineM.HKcr = 0.0         '//'// (%) 能力補正率(室内+室外冷房) Add 2008/12/08
        ACPI.MachineM.HKhr = 0.0         '//'// (%) 能力補正率(室内+室外暖房) Add 2008/12/08
        '室内機
        If ACPI.houi = 50 Then
            ' For houi 50 the load is multiplied by the rate, while other cases divide by it. With
            ' Hc = 2800 and Acr = 80, this gives 2240 here but 3500 in the Else branch, before
            ' DROUND. Distribute_MultiInside and Total_MultiInside apply the inverse operation for
            ' each case.
            rHc = Round.DROUND(Hc * (Acr(2) / 100.0), 1)
            rHh = Round.DROUND(hh * (Ahr(2) / 100.0), 1)
        Else
            rHc = Round.DROUND(Hc / (Acr(2) / 100.0), 1)
            rHh = Round.DROUND(hh / (Ahr(2) / 100.0), 1)
        End If
        ' The caller's rHc/rHh keep the DROUND values, while MachineM.rHc/rHh get them after
        ' RoundExtention. Selection compares the former, and Distribute_MultiInside compares
        ' against the latter.
        ACPI.MachineM.rHc = RoundAce.RoundExtention(rHc, 1)
        ACPI.MachineM.rHh = RoundAce.RoundExtention(rHh, 1)
    End Sub

    ''' <summary>
    ''' Maps EG and houi to the first and last master record numbers to scan, plus the
    ''' Calc_ACP_Revise kind codes for cooling and heating. LoadACPMT reuses it so that it searches
    ''' exactly the records that selection used.
    ''' </summary>
    Private Sub GetSelectRangeIn(ByRef ACPI As typAcp.ACPMInformRec, ByRef js As Short, _
                              ByRef je As Short, ByRef KINDC As Short, ByRef KINDH As Short) '****** 室内機選定領域取得 ******
        If ACPI.Plan.EG = 0 Then                                       '//商用機
            If ACPI.houi = 50 Then                                              '//冷房
                js = 14 : je = 16                                               '//スパン(49→37)(6/13)
            Else
                js = 1 : je = 13                                                '//スパン(48→36)(6/13)
            End If
            KINDC = 9 : KINDH = 10
        Else
            If ACPI.houi = 50 Then                                              '//冷房
                js = 30 : je = 33                                               '//スパン(63→47)(6/13)
            Else
                js = 17 : je = 29                                               '//スパン(62→46)(6/13)
            End If
            KINDC = 11 : KINDH = 12
        End If
    End Sub

    ''' <summary>
    ''' Checks whether the outdoor unit's corrected capacity, shared out in proportion to each
    ''' indoor unit's own requirement, still covers every unit. LastCond stays 0 when all units pass
    ''' and becomes -1 at the first unit that falls short. Later units are not examined after a
    ''' failure.
    ''' </summary>
    Private Sub Distribute_MultiInside(ByRef ACPI() As typAcp.ACPMInformRec, ByRef ACPNum As Short, ByRef rMHc As Integer, ByRef rMHh As Integer, ByRef LastCond As Short)
        Dim i As Short
        Dim rHc As Integer
        Dim rHh As Integer
        Dim TmpCHc, TmpCHh As Double
        Dim CHh, CHc As Integer

        LastCond = 0

        '//※すべてHChに直すこと
        For i = 1 To ACPNum
            '計算値再現
            If ACPI(i).houi = 50 Then
                ' This rebuilds the unit's capacity requirement from its catalogue capacity,
                ' reversing Calc能力補正_室内, so houi 50 divides here where that method multiplied. For
                ' example, CapaC 2500 with IAcr 90 on the Else branch gives 2250.
                TmpCHc = ACPI(i).MachineM.CapaC / (ACPI(i).MachineM.IAcr / 100.0) '//(1)
            Else
                TmpCHc = ACPI(i).MachineM.CapaC * (ACPI(i).MachineM.IAcr / 100.0) '//(1)
            End If
            ' Adding 0.9999 before Int rounds up any fraction above 0.0001, so 2777.78 becomes
            ' 2778 and an exact 3000 stays 3000.
            CHc = Int(TmpCHc + 0.9999)     '(2)
            ' The unit's share is its requirement over the indoor total rMHc, times
            ' ACPI(0).MachineM.rHc, which SelectACPMTK has just set to the candidate outdoor
            ' capacity. With CHc 2778, rMHc 11000 and outdoor rHc 10000, this gives 2525.45, then
            ' 2526 at step (4). A zero total gives a zero share.
            If rMHc = 0 Then TmpCHc = 0.0 Else TmpCHc = (CHc / rMHc) * ACPI(0).MachineM.rHc '//(3)
            rHc = Int(TmpCHc + 0.9999)    '(4)

            If ACPI(i).houi = 50 Then
                TmpCHh = ACPI(i).MachineM.CapaH / (ACPI(i).MachineM.IAhr / 100.0) '//(1)
            Else
                TmpCHh = ACPI(i).MachineM.CapaH * (ACPI(i).MachineM.IAhr / 100.0) '//(1)
            End If
            CHh = Int(TmpCHh + 0.9999)     '(2)
            ' The cooling guard tests only for zero, while this one requires a positive total, so
            ' a negative rMHh also yields a zero share.
            If rMHh > 0 Then
                TmpCHh = (CHh / rMHh) * ACPI(0).MachineM.rHh '//(3)
            Else
                TmpCHh = 0
            End If
            rHh = Int(TmpCHh + 0.9999)    '(4)

            ' 採用機がHp × IAhr >= rHH でなければ break
            If (rHc < ACPI(i).MachineM.rHc) Or (rHh < ACPI(i).MachineM.rHh) Then
                LastCond = -1
                Exit For
            End If
        Next i

    End Sub

    ''' <summary>
    ''' Piping correction, called with U = the height difference (Kouteisa) and R = the pipe length
    ''' (haikan) from ACPI(0).Plan. Both results are rounded by AROUND to 2 and capped at 100.
    ''' </summary>
    Private Sub Calc_ACPM_REV3(ByRef U, ByRef R, ByRef REVc, ByRef REVh) 'Outlook小 高効率機種
        Dim COAC As Single
        Dim COAH As Single
        Dim TmpRev As Single

        COAC = 0.3
        COAH = 0.096153535

        ' 冷房時 R=7.333
        TmpRev = 100.0F - ((R + U * COAH) - 3.66666) * COAC
        REVc = Round.AROUND(TmpRev, 2)
        If REVc > 100 Then REVc = 100

        ' A pipe length at or below 7.333333 forces cooling to 100 whatever the height term gives.
        If R <= 7.333333 Then REVc = 100

        COAC = 0.08108108  '//妻に質問
        ' Heating depends only on R. R = 20 gives 100 - 12.6667 * 0.08108108, which is about
        ' 98.97.
        TmpRev = 100.0F - (R - 7.333333) * COAC
        REVh = Round.AROUND(TmpRev, 2)
        If REVh > 100 Then REVh = 100
    End Sub

    ''' <summary>
    ''' Outdoor cooling rate from the dry-bulb of the plan hour. soDB is read at hour - 1,
    ''' so hours are 1-based. The rate stays 100 up to 35, then drops 1.25 per degree, so 39 gives
    ''' 95.
    ''' </summary>
    Public Sub Calc_ACPM_REV4(ByRef hour As Short, ByRef REVc As Single) '//冷房補正率(Kt25相当)
        Dim TmpKt2 As Single

        TmpKt2 = Gbl_Mech_PlanCondMan.soDB(hour - 1) '//簡易計算用 
        If TmpKt2 <= 35 Then
            REVc = 100.0
        Else
            REVc = 100.0F + (-1.25F * (TmpKt2 - 35))
        End If

        ' Doubling, adding 0.5, truncating and halving rounds to the nearest 0.5. For example,
        ' 37.3 degrees gives 97.125, then 194.75, then 194, so 97.0.
        REVc = Int(REVc * 2 + 0.5) / 2
    End Sub

    ''' <summary>
    ''' Outdoor cooling rate from soDB at the plan hour and heating rate from woWB, each piecewise
    ''' linear and rounded to 0.5. Below 35 the cooling rate rises above 100: DB 30 gives 104.82,
    ''' which rounds to 105.
    ''' </summary>
    Public Sub Calc_ACPM_REV5(ByRef hour As Short, ByRef REVc As Single, ByRef REVh As Single) '//Outlook小
        Dim TmpKt2, WB2 As Single

        TmpKt2 = Gbl_Mech_PlanCondMan.soDB(hour - 1) '//簡易計算用
        WB2 = Gbl_Mech_PlanCondMan.woWB
        If TmpKt2 <= 35 Then
            REVc = 100.0F + (-0.96428573F * (TmpKt2 - 35))
        Else
            REVc = 100.0F + (-1.75F * (TmpKt2 - 35))
        End If
        REVc = Int(REVc * 2 + 0.5) / 2
        ' With woWB 2 the rate is 100 - 0.71428573 * 4 = 97.14, which rounds to 97.0. Above 6 the
        ' smaller slope of 0.375 applies.
        If WB2 <= 6 Then
            REVh = 100.0F + 0.71428573F * (WB2 - 6)
        Else
            REVh = 100.0F + 0.375F * (WB2 - 6)
        End If
        REVh = Int(REVh * 2 + 0.5) / 2
    End Sub

    ''' <summary>
    ''' Indoor rates for EG = 0. AcCEWB 16 gives 100 - 6.67 * 3 = 80, and 19 and above adds 3 per
    ''' degree. AcHEDB up to 20 holds heating at 100, while 22 gives 92.
    ''' </summary>
    Public Sub Calc_ACPM_REV6(ByRef AcCEWB As Single, ByRef AcHEDB As Single, ByRef REVc As Single, ByRef REVh As Single) '//商用機
        If AcCEWB <= 19 Then
            REVc = 100.0F + (6.6666665F * (AcCEWB - 19))
        Else
            REVc = 100.0F + (3.0F * (AcCEWB - 19))
        End If
        REVc = Int(REVc * 2 + 0.5) / 2
        If AcHEDB <= 20 Then
            REVh = 100.0
        Else
            REVh = 100.0F + (-4.0F * (AcHEDB - 20))
        End If
        REVh = Int(REVh * 2 + 0.5) / 2
    End Sub

    ''' <summary>
    ''' Heating rate rising slowly below 20 degrees and falling 3.33 per degree above it. For
    ''' example, 18 gives 100.5 and 23 gives 90.
    ''' </summary>
    Public Sub Calc_ACPM_REV7(ByRef AcHEDB As Single, ByRef REVh As Single) 'Insite・ガス
        If AcHEDB <= 20 Then
            REVh = 100.0F + (-0.25F * (AcHEDB - 20))
        Else
            REVh = 100.0F + (-3.3333333F * (AcHEDB - 20))
        End If
        REVh = Int(REVh * 2 + 0.5) / 2
    End Sub

    ''' <summary>
    ''' Calc能力補正_室内 uses this only when AcCEWB is above 19. For example, 21 gives 103.14, which
    ''' rounds to 103.
    ''' </summary>
    Public Sub Calc_ACPM_REV7_WB19Over(ByRef AcCEWB As Single, ByRef REVc As Single) 'GHP用
        REVc = 100.0F + (1.5714285F * (AcCEWB - 19))
        REVc = Int(REVc * 2 + 0.5) / 2
    End Sub

    ''' <summary>
    ''' Outdoor heating rate for EG = 0. Any woWB above 6 returns 100 at once, and otherwise a
    ''' Calc_ACP_Revise kind is picked from woRH and woWB and evaluated at woWB.
    ''' </summary>
    Public Sub Calc_ACPM_EHP_REVh1(ByRef REVh As Single) 'Add 2009/04/02
        Dim AcpKind As Short
        Dim WB2 As Single

        AcpKind = -1
        WB2 = Gbl_Mech_PlanCondMan.woWB
        If WB2 > 6 Then
            REVh = 100.0
            Exit Sub
        End If

        ' The humidity test comes first, so woRH of 50 or below picks kind 5 even when woWB is 4
        ' or lower.
        If Gbl_Mech_PlanCondMan.woRH <= 50 Then           'Change 2009/03/26
            AcpKind = 5                                   'Wb=30 , Rh=50
        ElseIf WB2 <= 4 Then                              'Add 2009/02/03
            Select Case Gbl_Mech_PlanCondMan.woRH
                Case Is <= 70
                    AcpKind = 6
                Case Is <= 75
                    AcpKind = 7
                Case Else
                    AcpKind = 8
            End Select
        Else
            ' Reached only for woWB above 4 and up to 6 with woRH above 50.
            AcpKind = 14
        End If


        Call Calc_ACP_Revise(AcpKind, WB2, REVh)                       'Add 2009/03/26

    End Sub


    ''' <summary>
    ''' Outdoor counterpart of Calc能力補正_室内. AHc/AHh come back as ACPI(0)'s load divided by the
    ''' product of the outdoor and piping rates, and rMHc/rMHh as the summed indoor requirements.
    ''' All rates and totals are written into ACPI(0).MachineM for SelectACPMTK.
    ''' </summary>
    Private Sub Calc能力補正_屋外(ByRef ACPI() As typAcp.ACPMInformRec, ByRef AHc As Integer, ByRef AHh As Integer, ByRef rMHc As Integer, ByRef rMHh As Integer, ByRef js As Short, ByRef je As Short)
        Dim ringCh, RingCc, TmpKt2 As Single
        Dim TotalCc, TotalCh As Integer

        Dim KINDC, CARY As Short
        Dim Ahr(3) As Single
        Dim Acr(3) As Single
        Dim TmpCHc, TmpCHh As Double

        Call GetSelectRangeOut(ACPI, js, je)                                      '//室外機選定領域取得
        ' This must run before the piping correction, because it also returns in ringCh the indoor
        ' Kouteisa with the largest magnitude.
        Call Total_MultiInside(ACPI, gblAcps.ACPNum, TotalCc, TotalCh, rMHc, rMHh, ringCh)

        ' An unset outdoor Kouteisa is taken from the indoor units, so the piping rate uses their
        ' largest height difference.
        If ACPI(0).Plan.Kouteisa = 0 Then    '短絡
            ACPI(0).Plan.Kouteisa = ringCh
        End If

        ' EG = 0 uses Calc_ACPM_REV4. Other units use Calc_ACP_Revise kind 4 at the same soDB
        ' value.
        If ACPI(0).Plan.EG = 0 Then            '//商用機
            Call Calc_ACPM_REV4(ACPI(0).Plan.hour, Acr(1))                        '//冷房補正率(Kt25相当)
        Else
            KINDC = 4
            TmpKt2 = Gbl_Mech_PlanCondMan.soDB(ACPI(0).Plan.hour - 1)
            Call Calc_ACP_Revise(KINDC, TmpKt2, Acr(1))
        End If
        ' For EG other than 0, Calc_ACPM_REV5 fills Ahr(1). The cooling value it also computes
        ' lands in Acr(0), which this method does not read.
        If ACPI(0).Plan.EG = 0 Then            '//商用機
            Call Calc_ACPM_EHP_REVh1(Ahr(1))                                           'Change 2009/04/02
        Else
            Call Calc_ACPM_REV5(ACPI(0).Plan.hour, Acr(0), Ahr(1))
        End If

        ' ringCh is reused to hold the pipe length, since the height value it carried has already
        ' been copied into Kouteisa.
        RingCc = ACPI(0).Plan.Kouteisa : ringCh = ACPI(0).Plan.haikan           '//'配管
        Call Calc_ACPM_REV3(RingCc, ringCh, Acr(3), Ahr(3))
        ' With Hc 10000, Acr(1) 95 and Acr(3) 98, the divisor is 0.931, giving 10741.14 before
        ' DROUND, Int and RoundExtention.
        TmpCHc = ACPI(0).Plan.Hc / ((Acr(1) / 100.0) * (Acr(3) / 100.0))
        AHc = RoundAce.RoundExtention(Int(Round.DROUND(TmpCHc, 1)), 1)
        TmpCHh = ACPI(0).Plan.hh / ((Ahr(1) / 100.0) * (Ahr(3) / 100.0))
        AHh = RoundAce.RoundExtention(Int(Round.DROUND(TmpCHh, 1)), 1)

        ' OAcr/OAhr and HKcr/HKhr are the factors SelectACPMTK multiplies into each candidate's
        ' capacity. TotalHc/TotalHh keep the indoor requirement sums.
        ACPI(0).MachineM.OAcr = Acr(1)      '// (%) 有効冷房運転率 Add 2008/12/08
        ACPI(0).MachineM.OAhr = Ahr(1)      '// (%) 有効暖房運転率 Add 2008/12/08
        ACPI(0).MachineM.IAcr = 0.0      '// (%) 冷房運転率 Add 2008/12/08
        ACPI(0).MachineM.IAhr = 0.0      '// (%) 暖房運転率 Add 2008/12/08
        ACPI(0).MachineM.HKcr = Acr(3)      '// (%) 能力補正率(室内+室外冷房) Add 2008/12/08
        ACPI(0).MachineM.HKhr = Ahr(3)      '// (%) 能力補正率(室内+室外暖房) Add 2008/12/08
        ACPI(0).MachineM.TotalCc = TotalCc
        ACPI(0).MachineM.TotalCh = TotalCh
        ACPI(0).MachineM.TotalHc = rMHc
        ACPI(0).MachineM.TotalHh = rMHh
        ACPI(0).MachineM.KUMIFLAG = 0
        ' GASkind is filled only when unset. For EG = 1 it is looked up by matching the trimmed
        ' project gas name in gRIGAS entries 1 to 16, and stays 1 when no entry matches.
        If ACPI(0).MachineM.GASkind = 0 Then
            If ACPI(0).Plan.EG = 1 Then
                ACPI(0).MachineM.GASkind = 1
                For CARY = 1 To 16            'change 2008/12/22
                    If gRIGAS(CARY).na2 = Trim$(gblAce.GBL_Bukken.GAS) Then            'Add 2008/09/11
                        If gRIGAS(CARY).gasID_GHP = 1 Then
                            ACPI(0).MachineM.GASkind = 1
                        Else
                            ACPI(0).MachineM.GASkind = 2
                        End If
                        Exit For
                    End If
                Next CARY
            Else
                ACPI(0).MachineM.GASkind = 1
            End If
        End If
    End Sub

    ''' <summary>
    ''' Outdoor record range: EG = 0 splits on ItsType, and every other EG value uses records 48 to
    ''' 56.
    ''' </summary>
    Private Sub GetSelectRangeOut(ByRef ACPI() As typAcp.ACPMInformRec, ByRef js As Short, ByRef je As Short)
        '***** 室外機選定領域取得 *****
        If ACPI(0).Plan.EG = 0 Then                    '//商用機
            If gblAce.GBL_KEITOU.ItsType = 0 Then
                js = 34 : je = 43
            Else                               '系統空調
                js = 44 : je = 47
            End If
        Else
            js = 48 : je = 56
        End If
    End Sub

    ''' <summary>
    ''' Steps the indoor model one applicable record down (kind 0) or up (any other kind) from the
    ''' current Kataban. Capacity is not compared. LastCond becomes 1 when a record was taken and -1
    ''' otherwise, in which case CapaC/CapaH are zeroed.
    ''' </summary>
    Public Function SelectACPMT_UPDOWN(ByRef ACPI As typAcp.ACPMInformRec, ByRef ACPD As typAcpsm.ACPMultiSelectDataRec, ByRef kind As Short, ByRef LastCond As Short) As Short
        '****** マルチ室内機選定処理 ******
        '------ 作業用変数 ------------

        '補正要素
        Dim SCpm, EHCpm As Short
        Dim rHc, rHh As Integer

        '返り値
        Dim RetValue, Res As Short

        ''マスターデータ
        Dim CapaC, CapaH As Integer

        'その他
        Dim Tekiyou As Short
        Dim first As Short
        ' Applicable record numbers in scan order, starting at index 1. Index 0 is never written,
        ' so it stays 0 and acts as a "no record" marker.
        Dim jikyu(40) As Short
        Dim jikyuC As Short
        Dim i, tST As Short
        Dim TmpACPD As typAcpsm.ACPMultiSelectDataRec
        On Error GoTo ErrorHandle
        AppMain.GBLDebugTrace.ZZEnt("SelectACPMT_UPDOWN")
        RetValue = 0
        '能力補正------------------------------------------------------------------------
        Call Calc能力補正_室内(ACPI, rHc, rHh, SCpm, EHCpm)                '//室内機能力補正
        'マスターファイルオープン----------------------------------------------------------
        first = -1
        Res = FILOPEN.FileOpenMan(gblAce.GBL_SYSD & "ACPSELMT.ACE", "RAND_R", Len(ACPD))
        If Res < 0 Then
            RetValue = -1
        Else
            '-------------------------------------------------------------------------------
            '機種選定処理----------------------------------------------------------------------
            '------ 初期設定 --------------
            tST = 0
            jikyuC = 0
            For i = SCpm To EHCpm               '能力範囲から全機種チェック
                '---- マスタを読み込み --
                FileGet(CType(Res, Integer), TmpACPD, i)       '動作区分に対する適用が0なら除外
                Tekiyou = TmpACPD.Tekiyou(ACPI.Plan.Kata - 1)     '(0:不可,1:ヒート可)
                If Tekiyou <> 0 Then
                    jikyuC = jikyuC + 1
                    jikyu(jikyuC) = i
                    ' tST ends as the list position of the current model. A model whose Tekiyou is
                    ' 0 is not listed, so it counts as not found.
                    If ACPI.MachineM.Kataban = TmpACPD.Kataban Then
                        tST = jikyuC
                    End If
                End If
            Next
            ' If the current model is not found, kind 0 takes the last applicable record and other
            ' kinds take the first. Stepping below position 1 or past the last reads an unset
            ' slot, which is 0.
            If tST = 0 Then
                If kind = 0 Then                             '//下対象機種
                    i = jikyu(jikyuC)
                Else                                         '//上対象機種
                    i = jikyu(1)
                End If
            Else
                If kind = 0 Then                             '//下対象機種
                    i = jikyu(tST - 1)
                Else                                         '//上対象機種
                    i = jikyu(tST + 1)
                End If
            End If

            ' Record number 0 means there was no neighbour or no applicable record at all, so the
            ' MachineM values stay as they were.
            If i = 0 Then GoTo EndSelect
            FileGet(CType(Res, Integer), ACPD, i)   'マスタを読み込み-----
            Tekiyou = ACPD.Tekiyou(ACPI.Plan.Kata - 1)     '(0:不可,1:ヒート可)
            If Tekiyou = 0 Then GoTo EndSelect
            CapaC = ACPD.CapacityC            '//室内機冷房能力
            CapaH = ACPD.CapacityH            '//室内機暖房能力
            ACPI.MachineM.CapaC = CapaC    '冷房能力
            ACPI.MachineM.CapaH = CapaH    '暖房能力
            ' Unlike SelectACPMT, the average power is replaced every time a record is taken here.
            ACPI.Plan.VekW = ACPD.kW(ACPI.Plan.Kata - 1)  '機種平均消費電力{kW/台}
            ACPI.MachineM.Kataban = ACPD.Kataban          '機種記号
            ACPI.MachineM.TotalHc = 0      '室内機冷房能力計
            ACPI.MachineM.TotalHh = 0      '室内機暖房能力計
            ACPI.MachineM.TotalCc = 0      '室外機冷房能力計
            ACPI.MachineM.TotalCh = 0      '室外機暖房能力計
            ACPI.MachineM.WcL = 0          '合計空調負荷 {W}
            ACPI.MachineM.VeOkW = 0.0         '合計運転電力 {kW}
            ACPI.MachineM.Heat = ACPI.MachineM.rHh '//暖房.
            ACPI.MachineM.VeMotor = ACPD.nMotor(ACPI.Plan.Kata - 1)    'Add 2009/03/02
            first = 1
EndSelect:
            'Add 2011/04/14
            If first = -1 Then
                ACPI.MachineM.CapaC = 0      '冷房能力
                ACPI.MachineM.CapaH = 0      '暖房能力
            End If
            ' LastCond reports whether a record was found. RetValue stays 0 either way, and
            ' becomes -1 only when the master file cannot be opened, in which case LastCond is
            ' left untouched.
            LastCond = first
        End If   'マスター異常の場合-------
        ' The file is closed only when FileOpenMan returned a positive handle.
        If Res > 0 Then FileClose(CType(Res, Integer))
        SelectACPMT_UPDOWN = RetValue
        AppMain.GBLDebugTrace.ZZExit("SelectACPMT_UPDOWN " & RetValue)
        Exit Function
ErrorHandle:                       '***** エラー時の処理 *****
        ' The error is raised again with a description naming ACPSELMT.ACE, built by
        ' FILOPEN.FileErrorMessage from the error number.
        RetValue = -2
        Err.Description = FILOPEN.FileErrorMessage(Err.Number, "マスターファイル ACPSELMT.ACE")
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function


    ''' <summary>
    ''' Picks the first applicable indoor record, in record order within the range, whose capacity
    ''' covers the corrected load from Calc能力補正_室内. LastCond is 1 on success and -1 when no record
    ''' qualifies, with CapaC/CapaH zeroed.
    ''' </summary>
    Public Function SelectACPMT(ByRef ACPI As typAcp.ACPMInformRec, _
                               ByRef ACPD As typAcpsm.ACPMultiSelectDataRec, _
                                ByRef LastCond As Short) As Short

        '****** マルチ室内機選定処理 ******
        '------ 作業用変数 ------------

        '補正要素
        Dim SCpm, EHCpm As Short
        Dim rHc, rHh As Integer

        '返り値
        Dim RetValue, Res As Short

        ''マスターデータ
        Dim CapaC, CapaH As Integer

        'その他
        Dim Tekiyou As Short
        Dim first As Short
        Dim i As Short
        '能力補正------------------------------------------------------------------------
        RetValue = 0
        On Error GoTo ErrorHandle
        AppMain.GBLDebugTrace.ZZEnt("SelectACPMT")
        Call Calc能力補正_室内(ACPI, rHc, rHh, SCpm, EHCpm)                '//室内機能力補正
        ' The project Hz is copied into the plan before the master is read.
        ACPI.Plan.Hz = gblAce.GBL_Bukken.Hz
        'マスターファイルオープン----------------------------------------------------------
        first = -1
        Res = FILOPEN.FileOpenMan(gblAce.GBL_SYSD & "ACPSELMT.ACE", "RAND_R", Len(ACPD))
        If Res < 0 Then
            RetValue = -1
        Else
            '-------------------------------------------------------------------------------
            '機種選定処理----------------------------------------------------------------------

            '------ 初期設定 --------------
            For i = SCpm To EHCpm               '能力範囲から全機種チェック
                '---- マスタを読み込み --
                FileGet(CType(Res, Integer), ACPD, i)     'マスタを読み込み-----
                '動作区分に対する適用が0なら除外
                ' 2004.11.19 冷房能力対応 =>
                Tekiyou = ACPD.Tekiyou(ACPI.Plan.Kata - 1)     '(0:不可,1:ヒート可)
                If Tekiyou = 0 Then
                    GoTo NexLoop
                End If
                CapaC = ACPD.CapacityC            '//室内機冷房能力
                CapaH = ACPD.CapacityH            '//室内機暖房能力
                ' KeisanKubun 2 checks only cooling and 3 checks only heating. Any value needs
                ' both to pass through the first condition.
                If (rHc <= CapaC And rHh <= CapaH) Or (ACPI.Plan.KeisanKubun = 2 And rHc <= CapaC) Or (ACPI.Plan.KeisanKubun = 3 And rHh <= CapaH) Then       'change 2009/03/26
                    ACPI.MachineM.CapaC = CapaC    '冷房能力
                    ACPI.MachineM.CapaH = CapaH    '暖房能力
                    ' Power is reloaded only when the model changes, so a plan re-selecting the
                    ' same model keeps its existing VekW.
                    If ACPI.MachineM.Kataban <> ACPD.Kataban Then   'Add 2009/05/01
                        ACPI.Plan.VekW = ACPD.kW(ACPI.Plan.Kata - 1)  '機種平均消費電力{kW/台}
                    End If

                    ACPI.MachineM.Kataban = ACPD.Kataban          '機種記号

                    ACPI.MachineM.TotalHc = 0      '室内機冷房能力計
                    ACPI.MachineM.TotalHh = 0      '室内機暖房能力計
                    ACPI.MachineM.TotalCc = 0      '室外機冷房能力計
                    ACPI.MachineM.TotalCh = 0      '室外機暖房能力計
                    ACPI.MachineM.WcL = 0          '合計空調負荷 {W}
                    ACPI.MachineM.VeOkW = 0.0         '合計運転電力 {kW}
                    ACPI.MachineM.Heat = ACPI.MachineM.rHh '//暖房.
                    ACPI.MachineM.VeMotor = ACPD.nMotor(ACPI.Plan.Kata - 1)         'Add 2009/03/02
                    first = 1
                    Exit For
                End If
NexLoop:        Next i
            'Add 2011/04/14
            If first = -1 Then
                ACPI.MachineM.CapaC = 0      '冷房能力
                ACPI.MachineM.CapaH = 0      '暖房能力
            End If
            '終了処理-----------------------------
            LastCond = first
        End If   'マスター異常の場合-------
        If Res > 0 Then FileClose(CType(Res, Integer))
        SelectACPMT = RetValue
        AppMain.GBLDebugTrace.ZZExit("SelectACPMT " & RetValue)
        Exit Function
ErrorHandle:                       '***** エラー時の処理 *****
        RetValue = -2
        Err.Description = FILOPEN.FileErrorMessage(Err.Number, "マスターファイル ACPSELMT.ACE")
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function

    ''' <summary>
    ''' Walks the outdoor range for the first applicable record covering AHc/AHh from Calc能力補正_屋外.
    ''' When the indoor total exceeds that record's corrected capacity, the record is accepted only
    ''' if Distribute_MultiInside finds every indoor unit's share sufficient.
    ''' </summary>
    Public Function SelectACPMTK(ByRef ACPI() As typAcp.ACPMInformRec, _
                              ByRef ACPNum As Short, _
                               ByRef ACPD As typAcpsm.ACPMultiTSelectDataRec, _
                               ByRef LastCond As Short) As Short
        '****** マルチ室外機選定処理 ******
        '-----------------------------------------------------------------------

        Dim KINDC As Short
        Dim KumiHc, KumiHh As Integer

        '補正要素
        Dim SCpm, EHCpm As Short
        Dim rHc, rHh As Integer
        Dim rMHc, rMHh As Integer

        '返り値
        Dim RetValue, Res As Short

        ''マスターデータ
        Dim CapaC, CapaH As Integer

        'その他
        Dim Tekiyou As Short
        Dim first As Short
        Dim DistCond As Short
        Dim tVal As Double
        Dim gasshu As Short
        Dim i As Short

        On Error GoTo ErrorHandle
        AppMain.GBLDebugTrace.ZZEnt("SelectACPMTK")
        RetValue = 0
        '能力補正------------------------------------------------------------------------
        pvtACPI0_Back.MachineM.KUMIFLAG = 2      'Add 2008/12/18
        Call Calc能力補正_屋外(ACPI, rHc, rHh, rMHc, rMHh, SCpm, EHCpm)                '//室外機能力補正

        ' The ones digit of GASkind picks the gas column, so GASkind 12 gives 2, which is column
        ' index 1.
        gasshu = ACPI(0).MachineM.GASkind Mod 10   '//1-13A  2-LPG  'Add 2008/08/28

        ACPI(0).Plan.Hz = gblAce.GBL_Bukken.Hz                   'Add 2009/03/03

        'マスターファイルオープン----------------------------------------------------------
        first = -1
        Res = FILOPEN.FileOpenMan(gblAce.GBL_SYSD & "ACPSELMT.ACE", "RAND_R", Len(ACPD))
        If Res < 0 Then
            RetValue = -1
        Else
            '-------------------------------------------------------------------------------
            '機種選定処理----------------------------------------------------------------------

            '------ 初期設定 --------------
            For i = SCpm To EHCpm             '能力範囲から全機種チェック
                '---- マスタを読み込み --
                FileGet(CType(Res, Integer), ACPD, i)     'マスタを読み込み-----
                '動作区分に対する適用が0なら除外
                ' 2004.11.19 冷房能力対応 =>
                Tekiyou = ACPD.Tekiyou
                If Tekiyou = 0 Then
                    GoTo NexLoop
                End If

                ' For EG = 1, a record is skipped when its cooling or heating gas use for the
                ' ShohiJikyu row is 0.
                If ACPI(0).Plan.EG = 1 Then           ' G/HP
                    If (ACPD.GNC(ACPI(0).MachineM.ShohiJikyu, gasshu - 1) = 0 _
                          Or ACPD.GNH(ACPI(0).MachineM.ShohiJikyu, gasshu - 1) = 0) Then
                        GoTo NexLoop
                    End If
                End If

                CapaC = ACPD.CapacityC            '//室外機冷房能力
                CapaH = ACPD.CapacityH            '//室外機暖房能力

                KINDC = ACPI(0).Plan.KeisanKubun
                '処理区分 2009/03/23
                If (rHc <= CapaC And rHh <= CapaH) _
                    Or (KINDC = 2 And rHc <= CapaC) Or (KINDC = 3 And rHh <= CapaH) Then
                    ' The candidate's capacity times the unit count and the outdoor and piping
                    ' rates. For example, 28000 * 1 * 0.95 * 0.98 = 26068 before rounding.
                    tVal = CapaC * ACPI(0).Plan.n * (ACPI(0).MachineM.OAcr / 100.0) * (ACPI(0).MachineM.HKcr / 100.0)  'change 2008/12/08
                    tVal = Round.DROUND(tVal, 1)
                    KumiHc = RoundAce.RoundExtention(Int(tVal), 1)

                    tVal = CapaH * ACPI(0).Plan.n * (ACPI(0).MachineM.OAhr / 100.0) * (ACPI(0).MachineM.HKhr / 100.0)  'change 2008/12/08
                    tVal = Round.DROUND(tVal, 1)
                    KumiHh = RoundAce.RoundExtention(Int(tVal), 1)
                    ' These must be stored before the Distribute_MultiInside call below, which
                    ' scales the shares by ACPI(0).MachineM.rHc/rHh.
                    ACPI(0).MachineM.rHc = KumiHc
                    ACPI(0).MachineM.rHh = KumiHh

                    ' 組合せによる選定を行う                                'change 2008/12/20
                    If (KINDC = 1 And (rMHc > KumiHc Or rMHh > KumiHh)) _
                        Or (KINDC = 2 And rMHc > KumiHc) _
                        Or (KINDC = 3 And rMHh > KumiHh) Then
                        Call Distribute_MultiInside(ACPI, ACPNum, rMHc, rMHh, DistCond)
                        If DistCond = -1 Then
                            ' On the last record of the range, a failed distribution sets KUMIFLAG
                            ' to 1 and moves on, and because the loop then ends, nothing is
                            ' selected. Earlier failures snapshot ACPI(0) into pvtACPI0_Back and
                            ' try the next record.
                            If i = EHCpm Then
                                ACPI(0).MachineM.KUMIFLAG = 1                   'Add 2008/12/22
                            Else
                                pvtACPI0_Back = ACPI(0).Clone                     'Add 2008/12/18
                                ACPI(0).MachineM.KUMIFLAG = 0                   'Add 2008/12/20
                                pvtACPI0_Back.MachineM.Kataban = ACPD.Kataban   'Add 2008/12/18
                            End If
                            GoTo NexLoop
                        Else
                            ACPI(0).MachineM.KUMIFLAG = 1                       'Add 2008/12/21
                        End If
                    End If
                    ' 組合せによる選定を行う =>
                    ' 2004.11.19 <=

                    ACPI(0).MachineM.CapaC = CapaC    '冷房能力
                    ACPI(0).MachineM.CapaH = CapaH    '暖房能力
                    ACPI(0).MachineM.Kataban = ACPD.Kataban          '機種記号
                    ACPI(0).Plan.VekW = 0

                    ' VeOkW and the gas consumptions are taken from the record only while still 0,
                    ' so values set earlier are kept.
                    If ACPI(0).MachineM.VeOkW = 0.0 Then
                        ACPI(0).MachineM.VeOkW = ACPD.kW(ACPI(0).MachineM.ShohiJikyu)
                    End If

                    '消費熱量代入
                    If ACPI(0).MachineM.GASkind = 0 Then ACPI(0).MachineM.GASkind = 1
                    ' From here gasshu is the full GASkind rather than its ones digit.
                    gasshu = ACPI(0).MachineM.GASkind
                    If ACPI(0).MachineM.GASshouhiC = 0 Then
                        ACPI(0).MachineM.GASshouhiC = ACPD.GNC(ACPI(0).MachineM.ShohiJikyu, gasshu - 1)
                    End If
                    If ACPI(0).MachineM.GASshouhiH = 0 Then
                        ACPI(0).MachineM.GASshouhiH = ACPD.GNH(ACPI(0).MachineM.ShohiJikyu, gasshu - 1)
                    End If
                    ACPI(0).MachineM.Heat = ACPI(0).MachineM.rHh   '//暖房.
                    first = 1
                    Exit For
                End If
NexLoop:    Next i
            'Add 2011/04/14
            If first = -1 Then
                ACPI(0).MachineM.CapaC = 0    '//冷房能力
                ACPI(0).MachineM.CapaH = 0    '//暖房能力
            End If
            '終了処理-----------------------------
            LastCond = first
        End If   'マスター異常の場合-------
        If Res > 0 Then FileClose(CType(Res, Integer))
        SelectACPMTK = RetValue
        AppMain.GBLDebugTrace.ZZExit("SelectACPMTK " & RetValue)
        Exit Function
ErrorHandle:                       '***** エラー時の処理 *****
        RetValue = -2
        Err.Description = FILOPEN.FileErrorMessage(Err.Number, "マスターファイル ACPSELMT.ACE")
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function

    '********************************************************************
    'マルチ選定関数
    '   TotalCapaC  : 組合せ室内機冷房能力の合計
    '   TotalCapaH  : 組合せ室内機暖房能力の合計
    '********************************************************************
    Private Sub Total_MultiInside(ByRef ACPI() As typAcp.ACPMInformRec, ByRef ACPNum As Short, ByRef CapaC As Integer, ByRef CapaH As Integer, ByRef rMHc As Integer, ByRef rMHh As Integer, ByRef KTMAX As Single)
        Dim i As Short
        Dim tDmy As Double
        Dim rHC, rHH As Integer

        CapaC = 0
        CapaH = 0
        rMHc = 0
        rMHh = 0
        KTMAX = 0.0

        For i = 1 To ACPNum
            CapaC = CapaC + ACPI(i).MachineM.CapaC * ACPI(i).Plan.n
            CapaH = CapaH + ACPI(i).MachineM.CapaH * ACPI(i).Plan.n
            If ACPI(i).houi = 50 Then
                tDmy = ACPI(i).MachineM.CapaC / (ACPI(i).MachineM.IAcr / 100.0) '//(1)
            Else
                tDmy = ACPI(i).MachineM.CapaC * (ACPI(i).MachineM.IAcr / 100.0) '//(1)
            End If
            ' This rounds with DROUND and RoundExtention, while Distribute_MultiInside rounds the
            ' same quotient up with +0.9999. The two figures can therefore differ slightly.
            tDmy = Round.DROUND(tDmy, 1)
            rHC = RoundAce.RoundExtention(Int(tDmy), 1)
            rMHc = rMHc + rHC * ACPI(i).Plan.n
            If ACPI(i).houi = 50 Then
                tDmy = ACPI(i).MachineM.CapaH / (ACPI(i).MachineM.IAhr / 100.0) '//(1)
            Else
                tDmy = ACPI(i).MachineM.CapaH * (ACPI(i).MachineM.IAhr / 100.0) '//(1)
            End If
            tDmy = Round.DROUND(tDmy, 1)
            rHH = RoundAce.RoundExtention(Int(tDmy), 1)
            rMHh = rMHh + rHH * ACPI(i).Plan.n
            ' The signed value with the largest magnitude is kept, so Kouteisa values of -5 and 3
            ' give -5.
            If Abs(KTMAX) < Abs(ACPI(i).Plan.Kouteisa) Then
                KTMAX = ACPI(i).Plan.Kouteisa
            End If
        Next i

    End Sub

    ''' <summary>
    ''' Finds the record whose trimmed Kataban equals the current indoor model, within the same
    ''' range that selection scans. No correction is recomputed. On success ACPD holds the matching
    ''' record, and otherwise it holds the last record read, with LastCond -1.
    ''' </summary>
    Public Function LoadACPMT(ByRef ACPI As typAcp.ACPMInformRec, _
                                ByRef ACPD As typAcpsm.ACPMultiSelectDataRec, _
                                ByRef LastCond As Short) As Short

        '****** マルチ室内機選定処理 ******
        '------ 作業用変数 ------------
        Dim KINDC, KINDH As Short
        '補正要素
        Dim SCpm, EHCpm As Short
        ''返り値
        Dim RetValue, Res As Short

        'その他
        Dim first As Short
        Dim i As Short
        RetValue = 0
        On Error GoTo ErrorHandle
        AppMain.GBLDebugTrace.ZZEnt("LoadACPMT")
        Call GetSelectRangeIn(ACPI, SCpm, EHCpm, KINDC, KINDH)                   '//室内機選定領域取得
        'マスターファイルオープン----------------------------------------------------------
        first = -1
        Res = FILOPEN.FileOpenMan(gblAce.GBL_SYSD & "ACPSELMT.ACE", "RAND_R", Len(ACPD))
        If Res < 0 Then
            RetValue = -1
        Else
            '機種選定処理----------------------------------------------------------------------

            '------ 初期設定 --------------
            For i = SCpm To EHCpm               '能力範囲から全機種チェック
                '---- マスタを読み込み --
                FileGet(CType(Res, Integer), ACPD, i)
                If Trim(ACPI.MachineM.Kataban) = Trim(ACPD.Kataban) Then
                    first = 1
                    Exit For
                End If
            Next i
            LastCond = first
        End If   'マスター異常の場合-------

        '終了処理-----------------------------
        If Res > 0 Then FileClose(CType(Res, Integer))
        LoadACPMT = RetValue
        AppMain.GBLDebugTrace.ZZExit("LoadACPMT " & RetValue)
        Exit Function
ErrorHandle:                       '***** エラー時の処理 *****
        RetValue = -2
        Err.Description = FILOPEN.FileErrorMessage(Err.Number, "マスターファイル ACPSELMT.ACE")
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function

    ''' <summary>
    ''' Outdoor counterpart of LoadACPMT, searching the GetSelectRangeOut range for ACPI(0)'s
    ''' Kataban. LastCond is 1 when found and -1 otherwise.
    ''' </summary>
    Public Function LoadACPMTK(ByRef ACPI() As typAcp.ACPMInformRec, _
                               ByRef ACPD As typAcpsm.ACPMultiTSelectDataRec, _
                               ByRef LastCond As Short) As Short
        '****** マルチ室外機選定処理 ******
        '-----------------------------------------------------------------------

        '補正要素
        Dim SCpm, EHCpm As Short

        '返り値
        Dim RetValue, Res As Short


        'その他
        Dim first As Short
        Dim i As Short

        On Error GoTo ErrorHandle
        AppMain.GBLDebugTrace.ZZEnt("LoadACPMTK")
        RetValue = 0

        Call GetSelectRangeOut(ACPI, SCpm, EHCpm)                              '//室外機選定領域取得
        'マスターファイルオープン----------------------------------------------------------
        first = -1
        Res = FILOPEN.FileOpenMan(gblAce.GBL_SYSD & "ACPSELMT.ACE", "RAND_R", Len(ACPD))
        If Res < 0 Then
            RetValue = -1
        Else
            '-------------------------------------------------------------------------------
            '機種選定処理----------------------------------------------------------------------

            '------ 初期設定 --------------
            For i = SCpm To EHCpm               '能力範囲から全機種チェック
                '---- マスタを読み込み --
                FileGet(CType(Res, Integer), ACPD, i)

                If Trim(ACPI(0).MachineM.Kataban) = Trim(ACPD.Kataban) Then
                    first = 1
                    Exit For
                End If
            Next i
            LastCond = first
        End If   'マスター異常の場合-------
        '終了処理-----------------------------
        If Res > 0 Then FileClose(CType(Res, Integer))
        LoadACPMTK = RetValue
        AppMain.GBLDebugTrace.ZZExit("LoadACPMTK " & RetValue)
        Exit Function
ErrorHandle:                       '***** エラー時の処理 *****
        RetValue = -2
        Err.Description = FILOPEN.FileErrorMessage(Err.Number, "マスターファイル ACPSELMT.ACE")
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function
    ''' <summary>
    ''' Indoor rates for the houi 50 path. Cooling is banded by AcCEWB, and the upper bands also
    ''' depend on the outdoor DB at the plan hour. Heating depends on AcHEDB, or on woWB when AcHEDB
    ''' is -5 or below. Both are computed as fractions, then scaled to percent.
    ''' </summary>
    Public Sub Calc_ACPM_REV_GU(ByRef Plan As typAcp.ACPPlanCondRec, ByRef REVc As Single, ByRef REVh As Single)
        Dim hour As Short
        Dim TmpKt2, WB2, WB1, Kt1 As Single
        hour = Plan.hour
        With Gbl_Mech_PlanCondMan
            TmpKt2 = .soDB(hour - 1)
            WB2 = .woWB
        End With

        WB1 = Plan.AcCEWB
        Kt1 = Plan.AcHEDB

        ' For example, WB1 22 gives 0.73 + 0.0367 * 2 = 0.8034. WB1 27 with DB 30 gives 1.11 -
        ' 0.18 + 0.0534 = 0.9834. Anything below 15 gives 0.5.
        If WB1 < 15 Then
            REVc = 0.5
        ElseIf WB1 >= 15 And WB1 < 20 Then
            REVc = 0.5F + (0.046F * (WB1 - 15))
        ElseIf WB1 >= 20 And WB1 < 25 Then
            REVc = 0.73F + (0.0367F * (WB1 - 20))
        ElseIf WB1 >= 25 And WB1 < 30 Then
            REVc = CSng(1.11 + (-0.006F * TmpKt2) + (0.0267F * (WB1 - 25)))
        ElseIf WB1 >= 30 And WB1 < 35 Then
            REVc = CSng(1.33 + (-0.008F * TmpKt2) + (0.02F * (WB1 - 30)))
        ElseIf WB1 >= 35 Then
            ' From WB1 35 upward only the DB matters, with a steeper slope from 40 degrees.
            If TmpKt2 < 40 Then
                REVc = CSng(1.71 + (-0.015 * TmpKt2))
            Else
                REVc = CSng(4.71 + (-0.09 * TmpKt2))
            End If
        End If

        ' The fraction becomes a percentage rounded by AROUND, so 0.8034 becomes about 80.34.
        REVc = Round.AROUND(REVc * 100, 10)
        '//暖房補正率
        If Kt1 <= -5 Then
            REVh = CSng(0.0001F * Pow(WB2, 2) + _
                                  0.025F * WB2 + _
                                             1.055F)
        Else
            REVh = -0.023F * Kt1 + 1
        End If
        REVh = Round.AROUND(REVh * 100, 10)
    End Sub

End Module
