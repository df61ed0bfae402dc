' Builds the per-unit air-conditioning plan data from room load arrays and shows the selected
' units for a room on this form. InpCtrl_EDTZONE2 drives the work: it loads the room and unit
' data, counts the usable zones into MaxG, computes ventilation, outdoor-air and load-sharing
' arrays, and fills the plan data. It then selects a machine for each flagged zone and calls
' Disp_ACPDetails to write one sheet row per unit plus a subtotal row. SetACPIMT turns the load
' arrays qm, qmg and qmgForGUR into per-unit peak hour, loads, outdoor air and humidification
' figures. InpCtrl_ACP設置形 edits one unit's installation settings in one of four dialogs and writes
' the result back into grp4dt. The methods share the form-level arrays grp4dt, grp2pdt, ACPDATA
' and SKATA.
Option Strict Off
Option Explicit On

Imports ace_r3.CmnProperty
Imports ACESYS01DLL
Imports ace_r3.AceSanteiDspSub
Partial Friend Class frmMInpRoom
    Inherits System.Windows.Forms.Form

    ' アクティベイトフラグ
    ' -----------------------------------------------------
    '' 各室負荷計算共通変数
    ' 各室登録データ数
    '' 負荷計算処理内部変数

    ' 各室負荷 '[99.01.23]　Integer->Object

    Private Sub SetACPIMT(ByRef ACPI() As typAcp.ACPMInformRec, ByRef qm(,) As Integer, ByRef grp1dt() As Single, ByRef grp3dt(,) As Single, ByRef grp4dt(,) As Short, ByRef Area As Single, ByRef qmg(,) As Integer)
        Dim i, iMaxG, j, qmx1 As Short

        Dim qmx, qmx2, qmPer As Integer
        Dim qvall As Integer
        Dim OA1r, OARF As Integer

        Dim OBJFSK As Integer
        Dim OBJOBKN As Integer

        Dim dKasitsu As Double
        Dim dKanki As Double

        Const FNAME As String = "SetACPIMT"                       ' この関数名
        GBLDebugTrace.ZZEnt(FNAME)

        ' Slot 6 exists only in G.UNIT R mode and takes its loads from qmgForGUR instead of qm.
        iMaxG = IIf(PVT_IsMPacGUnitR = True, 6, 5)
        For i = 1 To iMaxG                                                           ' 各台ループ

            ' The direction code is copied even when it is -1, which marks an unused slot; nothing
            ' else in that slot is touched.
            ACPI(i).houi = grp4dt(1, i)                                             ' 方位の設定

            If grp4dt(1, i) <> -1 Then
                ' The unit count grp4dt(3, i) divides every per-unit figure below, so it must be
                ' nonzero for any slot whose direction is not -1.
                ACPI(i).Plan.n = grp4dt(3, i)                                       ' 機械器具台数 ???
                If PVT_IsMPacGUnitR = True Then           ' 各室負荷(G.UNIT Rコールタイプ)
                    If i < 6 Then
                        ' qm(6, i) holds the peak, and rows 1-4 plus rows 7-10 hold the four time
                        ' values; for example qm(6, i) = 12000 with 3 units gives qmx = 4000.
                        qmx = qm(6, i) / grp4dt(3, i)
                        ' The stored time is reused only if the per-unit peak has not changed
                        ' since the last run (Qh is saved at the end) and a time has already been
                        ' chosen.
                        If ACPI(i).Plan.Qh = qmx And ACPI(i).Plan.hour > 0 Then  ' 採用時刻=ピーク ?????????
                            qmx1 = ACPI(i).Plan.hour
                            qmx2 = qm(qmx1, i) + qm((qmx1 + 6), i)
                        Else
                            ' Picks the time j in 1-4 with the largest qm(j)+qm(j+6); the strict
                            ' "<" keeps the earlier time on a tie, so sums 500, 800, 800, 600 give
                            ' time 2.
                            qmx2 = qm(1, i) + qm(7, i)
                            qmx1 = 1
                            For j = 2 To 4
                                If qmx2 < qm(j, i) + qm(j + 6, i) Then
                                    qmx2 = qm(j, i) + qm(j + 6, i)
                                    qmx1 = j
                                End If
                            Next
                            ACPI(i).Plan.hour = qmx1
                        End If
                    Else            ' 各室負荷(G.UNIT Rコールタイプ) MPACG
                        ' For the combined slot, qmgForGUR(5) is the peak and qmgForGUR(1..4) are
                        ' the time values.
                        qmx = qmgForGUR(5) / grp4dt(3, i)
                        If ACPI(i).Plan.Qh = qmx And ACPI(i).Plan.hour > 0 Then ' 採用時刻=ピーク ?????????
                            qmx1 = ACPI(i).Plan.hour
                            qmx2 = qmgForGUR(qmx1)
                        Else
                            qmx2 = qmgForGUR(1)
                            qmx1 = 1
                            For j = 2 To 4
                                If qmx2 < qmgForGUR(j) Then
                                    qmx2 = qmgForGUR(j)
                                    qmx1 = j
                                End If
                            Next
                            ACPI(i).Plan.hour = qmx1
                        End If
                    End If
                Else        '->PVT_IsMPacGUnitR
                    ' Outside G.UNIT R mode, outdoor-air loads from column i+5 of qmg are added:
                    ' rows 11 and 12 go into the peak, and row j into each time value.
                    qmx = (qm(6, i) + qmg(11, i + 5) + qmg(12, i + 5)) / grp4dt(3, i)
                    If ACPI(i).Plan.Qh = qmx And ACPI(i).Plan.hour > 0 Then ' 採用時刻=ピーク ?????????
                        qmx1 = ACPI(i).Plan.hour
                        qmx2 = qm(qmx1, i) + qm(qmx1 + 6, i) + qmg(qmx1, i + 5)
                    Else
                        qmx2 = qm(1, i) + qm(7, i) + qmg(1, i + 5)
                        qmx1 = 1
                        For j = 2 To 4
                            If qmx2 < qm(j, i) + qm(j + 6, i) + qmg(j, i + 5) Then
                                qmx2 = qm(j, i) + qm(j + 6, i) + qmg(j, i + 5)
                                qmx1 = j
                            End If
                        Next
                        ACPI(i).Plan.hour = qmx1
                    End If
                End If      'End If->PVT_IsMPacGUnitR
                ' OBJFSK and OBJOBKN are filled only when NaibufukaKoryo is 1, and every use of
                ' them below checks the same flag.
                If gblAce.GBL_KEITOU.NaibufukaKoryo = 1 Then                            ' 各室負荷(G.UNIT K) '160←?????????

                    Call gGetGaichokiFuka(gblAce.GBL_KEITOU, ROOMDATA, grp1dt(6), grp3dt(1, i), Area, OBJFSK, OBJOBKN)              ' 外調機風量取得
                End If

                If gblAce.GBL_KEITOU.NaibufukaKoryo = 1 Then
                    qvall = qmx2 + OBJFSK + OBJOBKN
                Else
                    qvall = qmx2
                End If


                ' Rounds half up to a per-unit load: qvall 10001 over 3 units gives 3333.67 + 0.5,
                ' so 3334.
                qmPer = Int(qvall / grp4dt(3, i) + 0.5)
                ACPI(i).Plan.qm = qmPer

                ' The global tables cover slots 1-5 only; in G.UNIT R mode their outdoor-air part
                ' is zeroed.
                If i < 6 Then
                    For j = 1 To 4
                        If PVT_IsMPacGUnitR = True Then
                            gblAcps.GBL_qmOA(j, i) = 0
                        Else
                            If gblAce.GBL_KEITOU.NaibufukaKoryo = 1 Then
                                gblAcps.GBL_qmOA(j, i) = qmg(j, i + 5) + OBJFSK + OBJOBKN
                            Else
                                gblAcps.GBL_qmOA(j, i) = qmg(j, i + 5)
                            End If
                        End If
                        gblAcps.GBL_qmsyukei(j, i) = qm(j, i) + qm(j + 6, i)
                    Next
                End If

                ' The per-unit peak is saved only after the comparison above, so the next run can
                ' tell whether it changed.
                ACPI(i).Plan.Qh = qmx

                ' Cooling uses the load at the chosen time (qm), while heating uses the per-unit
                ' peak (Qh); each is scaled by its two factors and rounded.
                ACPI(i).Plan.hc = RoundAce.RoundExtention(CInt(Round.AROUND(ACPI(i).Plan.qm * ACPI(i).Plan.cK4 * ACPI(i).Plan.cK5, 1)), 1)
                ACPI(i).Plan.hh = RoundAce.RoundExtention(CInt(Round.AROUND(ACPI(i).Plan.Qh * ACPI(i).Plan.hK4 * ACPI(i).Plan.hK5, 1)), 1)

                ' Both values are cleared first, so a Calc mode that matches neither condition
                ' leaves them at 0.
                ACPI(i).Plan.OA(0) = 0                          ' 当該機械器具の外気取り込み風量(冷房)
                ACPI(i).Plan.OA(1) = 0                          ' 当該機械器具の外気取り込み風量(暖房)

                If PVT_IsMPacGUnitR = True Then
                    If i = 6 Then
                        ' Calc 1, 2, 4 and 5 set cooling outdoor air, and Calc 1, 3, 4 and 6 set
                        ' heating, so 1 and 4 set both.
                        If ROOMDATA.ACN.Calc = 1 Or ROOMDATA.ACN.Calc = 2 Or ROOMDATA.ACN.Calc = 4 Or ROOMDATA.ACN.Calc = 5 Then ' 各室負荷(G.UNIT Rコールタイプ)
                            ' The combined slot takes the whole outdoor-air volume grp1dt(6),
                            ' split only by its unit count.
                            ACPI(i).Plan.OA(0) = CInt(grp1dt(6) / grp4dt(3, i))
                        End If
                        If ROOMDATA.ACN.Calc = 1 Or ROOMDATA.ACN.Calc = 3 Or ROOMDATA.ACN.Calc = 4 Or ROOMDATA.ACN.Calc = 6 Then ' 各室負荷(G.UNIT Rコールタイプ)
                            ACPI(i).Plan.OA(1) = CInt(grp1dt(6) / grp4dt(3, i))
                        End If
                    End If
                Else
                    If typAck.gblIsPacGaichoKi(gblAce.GBL_KEITOU) = False And Me.PVT_IsMPacGUnitK = False Then
                        If ROOMDATA.ACN.Calc = 1 Or ROOMDATA.ACN.Calc = 2 Or ROOMDATA.ACN.Calc = 4 Or ROOMDATA.ACN.Calc = 5 Then ' 各室負荷(G.UNIT Rコールタイプ)
                            ' The volume is shared by zone area: grp1dt(6) 600, zone area 50, room
                            ' area 100 and 2 units give 150.
                            ACPI(i).Plan.OA(0) = CInt(grp1dt(6) * grp3dt(1, i) / Area / grp4dt(3, i))
                        End If
                        If ROOMDATA.ACN.Calc = 1 Or ROOMDATA.ACN.Calc = 3 Or ROOMDATA.ACN.Calc = 4 Or ROOMDATA.ACN.Calc = 6 Then ' 各室負荷(G.UNIT Rコールタイプ)
                            ACPI(i).Plan.OA(1) = CInt(grp1dt(6) * grp3dt(1, i) / Area / grp4dt(3, i))
                        End If
                    End If
                End If

                If PVT_IsMPacGUnitR = True Then
                    If i = 6 Then
                        OA1r = 0
                        OARF = 0
                        ' The combined slot sums grp2pdt rows 7 and 8 over all five slots, each
                        ' divided by slot 6's unit count.
                        For j = 1 To 5
                            OA1r = OA1r + grp2pdt(7, j) / grp4dt(3, i)
                            OARF = OARF + grp2pdt(8, j) / grp4dt(3, i)
                        Next j
                        ACPI(i).Plan.OAforGS = OA1r
                        ACPI(i).Plan.OaforGs2 = OARF
                    Else
                        ACPI(i).Plan.OAforGS = 0                    ' 当該機械器具の給排気風量(換気)[m3/h]
                        ACPI(i).Plan.OaforGs2 = 0    ' 当該機械器具の給排気風量(冷房)[m3/h]
                    End If
                Else
                    If PVT_IsMPacGUnitK Then
                        ACPI(i).Plan.OAforGS = 0                    ' 当該機械器具の給排気風量(換気)[m3/h]
                        ACPI(i).Plan.OaforGs2 = 0
                    Else
                        ACPI(i).Plan.OAforGS = grp2pdt(7, i) / grp4dt(3, i)                   ' 当該機械器具の給排気風量(換気)[m3/h]
                        ACPI(i).Plan.OaforGs2 = grp2pdt(8, i) / grp4dt(3, i)    ' 当該機械器具の給排気風量(冷房)[m3/h]
                    End If
                End If
                ' With kashituFlag 0, the humidification part comes from gdGetKasitsuOA and the
                ' ventilation part from OaforGs2 times the difference xi - woX. Otherwise the
                ' heating outdoor air OA(1) carries the humidification term and the ventilation
                ' part is 0.
                If ACPI(i).Plan.kashituFlag = 0 Then
                    dKasitsu = (gdGetKasitsuOA(ACPI(i).Plan))
                    dKanki = 1.2 * ACPI(i).Plan.OaforGs2 * (ACPI(i).Plan.xi - ACPI(i).Plan.woX)             ' 当該機械器具の換気吹出量(冷房)??
                Else
                    dKasitsu = 1.2 * ACPI(i).Plan.OA(1) * (ACPI(i).Plan.xi - gsGetKasitsuX(ACPI(i).Plan))     ' 当該機械器具の換気多数室か吹出量(冷房)
                    dKanki = 0
                End If

                ' This must run before Kata is overwritten on the next lines; otherwise a type
                ' change would never be seen. The reset uses the same marker as an unselected
                ' machine.
                If ACPI(i).Plan.Kata <> grp4dt(2, i) Then ACPI(i).MachineM.Kataban = "********"  ': 台数変更データ用を初期化する。

                ACPI(i).Plan.Gs = Round.DROUND(dKasitsu + dKanki, 10)            ' 当該機械器具の換気吹出量(冷房)
                ACPI(i).Plan.Kata = grp4dt(2, i)                    ' 形式記号番号の設定
                ' grp4dt stores these lengths in tenths, so 35 becomes 3.5.
                ACPI(i).Plan.Kouteisa = grp4dt(6, i) / 10           ' 工程差
                ACPI(i).Plan.haikan = grp4dt(7, i) / 10             ' 配管長さの設定
                ACPI(i).Plan.Hojo = grp4dt(5, i)                    ' 補助電気装置の設定
            End If
        Next
        GBLDebugTrace.ZZExit(FNAME)
    End Sub

    Private Sub Disp_ACPDetails(ByRef ACPI() As typAcp.ACPInformRec, ByRef ROOMDATA As typAcr.RoomConditionRec, ByRef Zone() As typAcz.ZoneInfRec)
        Const FNAME As String = "Disp_ACPDetails"

        Dim i As Short
        Dim StrX, StrY As String
        Dim cond As Short
        Dim s As String

        Dim sh, ch, hh, ck As Integer
        Dim hc As Integer
        Dim iyear As Short
        Dim hj As Short

        GBLDebugTrace.ZZEnt(FNAME)

        FrmActivateFlag = 0 ' 初期設定時にFORMのACIVATEが再度起動される為
        ' アクティベイトフラグ
        spdACPDetails.SuspendLayout()
        ' The last two digits of Syukei pick the system kind: kind 1 blanks the piping columns,
        ' and kind 3 shows auxiliary code 2 as the fifth label.
        iyear = gblAce.GBL_KEITOU.Syukei Mod 100
        ' These comma lists are indexed through MidDelim with codes offset by one, so code 0 picks
        ' the first entry.
        StrY = "直吹,ﾀﾞｸﾄ"
        StrX = " 無 ,温水,電気,蒸気, 付 "
        sh = 0
        hc = 0
        hh = 0
        ck = 0
        ch = 0
        For i = 1 To 5         '[99.01.20]修正
            s = ""
            cond = ACPI(i).houi >= 0 And ACPI(i).houi <= 16
            If cond Then                                        ' 方位コードのチェック
                ' A row is shown only for a direction code in 0-16 and for zone 1 or a zone whose
                ' UseNo is 90 or more.
                cond = Zone(i).UseNo >= 90 Or i = 1        '[99.03.02] d.c ゾーン名称のチェック
                If cond Then

                    s = MidDelim(gblAce.GBL_HouiKigou, ACPI(i).houi + 1)                ' 方位の設定

                    ' A unit with no cooling and no heating load is shown as a row of dashes and
                    ' adds nothing to the subtotals.
                    If ACPI(i).Plan.qm = 0 And ACPI(i).Plan.Qh = 0 Then
                        s = s + vbTab + "-------" + vbTab + "----" + vbTab + "----" + vbTab + "------" + vbTab + "------" + vbTab + "---" + vbTab + "-------" + vbTab + "-------" + vbTab + "-------" + vbTab + "-------"
                    Else
                        s = s + vbTab + ACPI(i).Machine.Kataban                         ' 形式記号の設定
                        s = s + vbTab + MidDelim(StrY, ACPI(i).Plan.Kata)               ' 形式記号番号の設定
                        hj = ACPI(i).Plan.Hojo
                        ' Example: with kind 3 and Hojo 2, hj becomes 4, so MidDelim(StrX, 5)
                        ' shows " 付 ".
                        cond = iyear = 3 And hj = 2
                        If cond Then hj = 4
                        s = s + vbTab + MidDelim(StrX, hj + 1)           ' 補助電気装置の設定
                        cond = (iyear = 1)      '[99.01.20]
                        If cond Then        ' パッケージの場合には白抜き
                            s = s + vbTab + "----" + vbTab + "------"
                        Else
                            s = s + vbTab + Strf(ACPI(i).Plan.haikan, 5, 1)
                            s = s + vbTab + Strf(ACPI(i).Plan.Kouteisa, 5, 1)
                        End If
                        s = s + vbTab + Strings.Right("   " + CStr(ACPI(i).Plan.n), 3)                          ' 台数の設定
                        s = s + vbTab + strform(W_to_kW(ACPI(i).Machine.rHc), 5, 1)     ' 機械器具の冷房負荷を単位(kW)変換
                        s = s + vbTab + strform(W_to_kW(ACPI(i).Machine.CapaC), 5, 1)
                        s = s + vbTab + strform(W_to_kW(ACPI(i).Machine.rHh), 5, 1)
                        s = s + vbTab + strform(W_to_kW(ACPI(i).Machine.CapaH), 5, 1)

                        ' Subtotals are summed in W and converted to kW only when the subtotal row
                        ' is built.
                        sh = sh + ACPI(i).Machine.rHc
                        ck = ck + ACPI(i).Machine.CapaC
                        hh = hh + ACPI(i).Machine.rHh                                                                ' 暖房負荷小計を加算
                        ch = ch + ACPI(i).Machine.CapaH
                        hc = hc + ACPI(i).Plan.n                                                                     ' 台数小計を加算
                    End If
                End If
            End If
            If s <> "" Then
                ' Slot i goes to sheet row i+3, so slot 1 is row 4; rows with no text are locked
                ' and cleared instead.
                AppUtilForDotNet.setSPDClip(spdACPDetails_Sheet1, i + 3, 0, 1, spdACPDetails_Sheet1.ColumnCount, s)
                spdACPDetails_Sheet1.Cells(i + 3, 0, i + 3, 10).Locked = False
                cond = ACPI(i).Plan.qm = 0 And ACPI(i).Plan.Qh = 0  '[99.01.20]
                If cond Then
                    ' Column 0 of a dash row gets a plain edit cell type.
                    spdACPDetails_Sheet1.Cells(i + 3, 0).CellType = New FarPoint.Win.Spread.CellType.EditBaseCellType       '[99.01.20]
                End If
            Else
                spdACPDetails_Sheet1.Cells(i + 3, 0, i + 3, 10).Locked = True
                spdACPDetails_Sheet1.ClearRange(i + 3, 0, 1, spdACPDetails_Sheet1.ColumnCount, True)
            End If
        Next


        s = Strings.Right("   " + CStr(hc), 3)
        s = s + vbTab + strform(W_to_kW(sh), 5, 1)         ' 冷房負荷 m ^2,小計
        s = s + vbTab + strform(W_to_kW(ck), 5, 1)         ' 冷房能力 m ^2,小計
        s = s + vbTab + strform(W_to_kW(hh), 5, 1)         ' 暖房負荷 m ^2,小計
        s = s + vbTab + strform(W_to_kW(ch), 5, 1)         ' 暖房能力 m ^2,小計

        ' The subtotal row is row 9, starting at column 6: the unit count, then four kW totals.
        AppUtilForDotNet.setSPDClip(spdACPDetails_Sheet1, 9, 6, 1, 5, s)
        spdACPDetails_Sheet1.SetActiveCell(4, 0)
        spdACPDetails_Sheet1.AddSelection(4, 0, 1, spdACPDetails_Sheet1.ColumnCount)
        ' Screen parts are enabled or disabled by slot 1's calculation type and the name of this
        ' method.
        Call gDisableDispByCalc(Me, System.Reflection.MethodInfo.GetCurrentMethod.Name, ACPI(1).Plan.KeisanKubun, -1)
        spdACPDetails.ResumeLayout()

        ' アクティベイトフラグ設定
        FrmActivateFlag = 1

        GBLDebugTrace.ZZExit(FNAME)
    End Sub

    Private Sub InpCtrl_ACP設置形(ByRef ig2 As Short, ByRef lcond As Boolean)
        Const FNAME As String = "InpCtrl_ACP設置形"

        Dim kata As Short
        Dim hojo As Short
        Dim knd As Short
        Dim bc2 As Single
        Dim bc3 As Single
        Dim bc4 As Single

        GBLDebugTrace.ZZEnt(FNAME)

        ' lcond stays False when knd is not 1-4, so grp4dt is left unchanged.
        lcond = False
        knd = gblAce.GBL_KEITOU.Syukei Mod 100
        kata = grp4dt(2, ig2)
        hojo = grp4dt(5, ig2)
        ' Kinds 3 and 4 store the auxiliary code as 2 and 4, while the dialogs use 1; this is
        ' reversed when the result is written back.
        If knd = 3 Then
            If hojo = 2 Then hojo = 1
        ElseIf knd = 4 Then
            If hojo = 4 Then hojo = 1
        End If
        ' grp4dt keeps lengths in tenths; the dialogs work in whole units with decimals.
        bc2 = grp4dt(6, ig2) / 10
        bc3 = grp4dt(7, ig2) / 10
        bc4 = grp4dt(8, ig2) / 10
        Select Case knd
            ' Kind 1 passes only the type and auxiliary code and does not load unit data through
            ' SetAcpData.
            Case 1
                ' Each dialog is loaded, hidden, given its arguments and then shown modally; its
                ' status and arguments are read before Close.
                frmACPSuisetDialog.FormLoad()
                frmACPSuisetDialog.Hide()
                frmACPSuisetDialog.SetArg(kata, hojo)
                frmACPSuisetDialog.ShowDialog()
                lcond = frmACPSuisetDialog.GetEndStatus()
                frmACPSuisetDialog.GetArg(kata, hojo)
                frmACPSuisetDialog.Close()
            Case 2
                Call SetGetSub.SetAcpData(ACPDATA(ig2))
                frmACPKuusetDialog.FormLoad()
                frmACPKuusetDialog.Hide()
                frmACPKuusetDialog.SetArg(kata, hojo, bc2, bc3)
                frmACPKuusetDialog.ShowDialog()
                lcond = frmACPKuusetDialog.GetEndStatus()
                frmACPKuusetDialog.GetArg(kata, hojo, bc2, bc3)
                frmACPKuusetDialog.Close()
            Case 3
                Call SetGetSub.SetAcpData(ACPDATA(ig2))
                frmACPHpInsetDialog.FormLoad()
                frmACPHpInsetDialog.Hide()
                frmACPHpInsetDialog.SetArg(kata, hojo, bc2, bc3, bc4)
                frmACPHpInsetDialog.ShowDialog()
                lcond = frmACPHpInsetDialog.GetEndStatus()
                frmACPHpInsetDialog.GetArg(kata, hojo, bc2, bc3, bc4)
                frmACPHpInsetDialog.Close()
            Case 4
                Call SetGetSub.SetAcpData(ACPDATA(ig2))
                frmACPHpOutsetDialog.FormLoad()
                frmACPHpOutsetDialog.Hide()
                frmACPHpOutsetDialog.SetArg(kata, hojo, bc2, bc3, bc4)
                frmACPHpOutsetDialog.ShowDialog()
                lcond = frmACPHpOutsetDialog.GetEndStatus()
                frmACPHpOutsetDialog.GetArg(kata, hojo, bc2, bc3, bc4)
                frmACPHpOutsetDialog.Close()
        End Select
        ' Values are written back only when the dialog ended with a True status.
        If lcond Then
            grp4dt(2, ig2) = kata ' 形式記号の読み込み
            grp4dt(5, ig2) = hojo
            If knd = 3 Then
                If hojo = 1 Then grp4dt(5, ig2) = 2
            ElseIf knd = 4 Then
                If hojo = 1 Then grp4dt(5, ig2) = 4
            End If
            ' Rounds half up back to tenths: 2.36 becomes 23.6 + 0.5, so 24.
            grp4dt(6, ig2) = Int(bc2 * 10 + 0.5)
            grp4dt(7, ig2) = Int(bc3 * 10 + 0.5)
            grp4dt(8, ig2) = Int(bc4 * 10 + 0.5)
        End If
        GBLDebugTrace.ZZExit(FNAME & " " & lcond)
    End Sub

    Private Function InpCtrl_EDTZONE2(ByRef a_itype As Short, ByRef a_LastCond As Short) As Short
        Dim RSLT As Short
        Const FNAME As String = "InpCtrl_EDTZONE2"

        Dim muki(6) As Single
        Dim nig_ As Short
        Dim stMsg As String
        Dim i As Short
        Dim u As Short
        Dim ZoneIdx As Short

        Dim kei As Short ': 大中小ゾーン最大数を求めるため系統数をセット

        RSLT = 0

        GBLDebugTrace.ZZEnt(FNAME)

        ' a_LastCond is -1 by default and 0 when no usable zone exists. The return value carries
        ' any negative code from reading or selection.
        a_LastCond = -1              '[99.01.20]

        '赤外線ヒーター暖房,全熱交換器,OAコイルデータ初期化

        KEI = 0                                           ' 系統数を求めるため系統数を０

        ' These initializers fill the form arrays that all later steps read.
        Call InitDTSet(a_itype, ROOMDATA, ROOMZONE, Zone, qm, grp1dt, grp3dt, grp4dt, qmo)
        Call InitDTSetACP(ACPDATA, grp2pdt, grp4dt, SKATA)


        For ZoneIdx = 1 To 5                                                       ' ACPデータ初期化
            ' Unit data is read for all five zones; the first negative result skips straight to
            ' the exit label, so nothing is displayed.
            u = GetDBWB(4, 0, ACPDATA(ZoneIdx), ROOMDATA, ROOMZONE)
            If u < 0 Then                                                             ' ACPデータ読込
                RSLT = u
                GoTo Exit_Initial_Disp
            End If
        Next

        ' ゾーンIDの取得
        MaxG = 0                                                    '[99.03.12]
        ' A zone counts when its UseNo is 0 or at least 90 and its direction is not -1; later
        ' loops process slots 1 to MaxG.
        For ZoneIdx = 1 To 5
            If (Zone(ZoneIdx).UseNo >= 90 Or Zone(ZoneIdx).UseNo = 0) And _
                grp4dt(1, ZoneIdx) <> -1 Then
                MaxG = MaxG + 1
            End If
        Next

        ' With no usable zone, the user sees the message and the function returns 0.
        If MaxG = 0 Then
            stMsg = "各室負荷のゾーニングデータが不適当です。" & vbCr & "中断します。"
            MsgBox(stMsg, MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation, My.Application.Info.ProductName)
            a_LastCond = 0              '[99.01.20]
            Exit Function
        ElseIf MaxG = 1 Then                                                ' [99.01.20]add
            ' With only one zone, the button bound to cmdDELHOUI is disabled.
            Me.cmdDELHOUI.Enabled = False               '[99.03.17]
        End If

        ' 各室負荷計算共通変数(計量単位系)の設定
        Area = ROOMDATA.ROOM.MENSEKI

        Call Editzone_Disp2(grp1dt)
        ' The ventilation and outdoor-air loads (qmo, qmg) must be ready before FukaBuntan shares
        ' the load into qm.
        Call CalKankiGaikiFuka(grp1dt, grp3dt, ROOMDATA, Area, qmo, qmg)                     ' 換気・外気負荷の設定
        Call FukaBuntan(31, MaxG, 2, 1, grp3dt, grp4dt, qm, Zone, Area, qmo, qmg)         ' 負荷分担計算処理の呼出し
        For i = 1 To MaxG
            ' SenteiFlag is 0-based, hence i - 1; zones flagged 0 have their stored time cleared
            ' to -1 before the plan data is rebuilt.
            If ROOMZONE.SenteiFlag(i - 1) = 0 Then ACPDATA(i).Plan.hour = -1
        Next
        Call SetACPI(ACPDATA, qm, grp1dt, grp2pdt, grp3dt, grp4dt, Area, qmg)

        For i = 1 To MaxG
            If ROOMZONE.SenteiFlag(i - 1) = 0 Then
                ' A zone flagged 0 gets a machine from SelectACP; a negative result aborts before
                ' display.
                u = SelectACP(ACPDATA(i), ACPD, nig_)                ' 機器選定処理の呼出し
                If u < 0 Then
                    RSLT = u
                    GoTo Exit_Initial_Disp
                End If
                ' nig_ = -1 means no machine was chosen. SKATA keeps the model code from its fifth
                ' character, so "********" gives "****".
                If nig_ = -1 Then ACPDATA(i).Machine.Kataban = "********"
                SKATA(i) = Mid(ACPDATA(i).Machine.Kataban, 5, Len(ACPDATA(i).Machine.Kataban) - 4)
            End If
        Next


        ' The zoning display runs after selection, so it uses the new SKATA codes.
        Call Editzone_Disp3(a_itype, 0, Zone, qm, grp1dt, muki, grp3dt, grp4dt, SKATA)    ' ゾーニングデータの設定
        Call Disp_ACPDetails(ACPDATA, ROOMDATA, Zone)                                    ' 各統括室評価手法計算データの設定

        Call MoveFukaEnabled(MaxG, Zone, grp4dt)
' This label is reached both on success and on a negative read or selection result; in the error
' case the display steps are skipped.
Exit_Initial_Disp:
        '[99.01.20]------------------------------------------------------------------
        InpCtrl_EDTZONE2 = RSLT

        GBLDebugTrace.ZZExit(FNAME & " " & RSLT)
        '----------------------------------------------------------------------------
    End Function

End Class
