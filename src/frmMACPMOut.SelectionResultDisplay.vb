' Fills the result panels of frmMACPMOut from arrays of ACPMInformRec. ACPMTDADispO4 writes one
' spreadsheet row per unit for several mixed units, plus aggregate check labels. ACPDispMTO3
' writes the single-selection check labels and the two calculation-formula labels. Both take the
' plan load and totals from element 0 of the array. ACPMTDADispO4 also reads the form-level
' pvtACPI0_Back record and the ChkBefore check box. The check labels show "＞" with SetCOLOR(1)
' when the first value strictly exceeds the second, and "≦" with SetCOLOR(2) otherwise, so equal
' values count as passing.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Math
Partial Friend Class frmMACPMOut
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These four panels are shown or hidden together by ACPMTDADispO4 according to ChkBefore, and
    ''' Picture18's height also decides how far down the inside spreadsheet is placed.
    ''' </summary>
    Public WithEvents Picture18 As System.Windows.Forms.Panel
    Public WithEvents Picture19 As System.Windows.Forms.Panel
    Public WithEvents Picture21 As System.Windows.Forms.Panel
    Public WithEvents Picture20 As System.Windows.Forms.Panel

    ''' <summary>
    ''' Element 0 of a_ACPDATA carries the plan and the totals, and elements 1 to a_ACPNum are the
    ''' units, each with the label in RNum at the same index. Both arrays therefore need at least
    ''' a_ACPNum + 1 elements. Data row i lands in zero-based sheet row i - 1.
    ''' </summary>
    Private Sub ACPMTDADispO4(ByRef a_ACPDATA() As typAcp.ACPMInformRec, ByRef a_ACPNum As Short, ByRef RNum() As String)


        '-------------------------------------------------------------------------
        '********  機能 : 異機種複数台の同時設計結果を表示するｻﾌﾞﾙｰﾁﾝ
        '         : 該当の機種の情報は既にpublic変数に格納されているものとする
        '
        '********  説明 :
        '
        '********  返送値  : なし
        '
        '-------------------------------------------------------------------------

        GBLDebugTrace.ZZEnt("ACPMTDADispO4")
        Dim i As Short
        Dim strBuf As String
        ' Despite the sng prefix these hold Integer values, already rounded by DROUND and
        ' RoundExtention, in the same unit as CapaC before W_to_kW converts them for display.
        Dim sngTmpCool As Integer
        Dim sngTmpHeat As Integer
        Dim sngTmpCoolCapa As Integer
        Dim sngTmpHeatCapa As Integer
        Dim sngWork As Double
        Dim tmpDECIDE As String
        Dim tmpKeisanKubun As Short

        ' The calculation category from element 0 is passed to every gcGetStringByCalc call, with
        ' 2 for cooling text and 3 for heating text. It also decides which comparison symbols are
        ' written further down.
        tmpKeisanKubun = CType(a_ACPDATA(0).Plan.KeisanKubun, Short)

        'SS描画抑止
        spdACPMInside.SuspendLayout()

        'セルの行数を設定
        spdACPMInside_Sheet1.RowCount = a_ACPNum

        ' KatabanComp is run on the plan record before any label or row is filled.
        KatabanComp(a_ACPDATA(0))

        ' With ChkBefore unchecked the panels are hidden and the sheet starts at the top. When
        ' checked, the sheet is moved down to half of Picture18's height minus 3; for a height of
        ' 40 that gives Top = 17.
        If ChkBefore.CheckState = System.Windows.Forms.CheckState.Unchecked Then
            Picture18.Visible = False
            Picture19.Visible = False
            Picture20.Visible = False
            Picture21.Visible = False
            spdACPMInside.Top = 0
        Else
            Picture18.Visible = True
            Picture19.Visible = True
            Picture20.Visible = True
            Picture21.Visible = True
            spdACPMInside.Top = CInt(Picture18.Height / 2 - 3)
        End If

        ' The aggregate labels at index 2 and 3 come from pvtACPI0_Back, not from a_ACPDATA, so
        ' that record must already hold the combined result.
        lblKataban(3).Text = pvtACPI0_Back.MachineM.Kataban

        '冷房能力 の 算定結果表示  '000429
        lblHci4(2).Text = strform(W_to_kW(pvtACPI0_Back.MachineM.TotalHc), 5, 1)
        ' This copies whatever lblHci4(0) holds at this moment. ACPDispMTO3 fills that label from
        ' a_ACPDATA(0).MachineM.TotalHc, so the copy is only current if that routine ran first.
        lblHci4(3).Text = lblHci4(0).Text

        '暖房能力 の 算定結果表示  '000429
        lblHhi4(2).Text = strform(W_to_kW(pvtACPI0_Back.MachineM.TotalHh), 5, 1)
        lblHhi4(3).Text = lblHhi4(0).Text

        '冷房能力 の 検定結果表示 即ち、定常時をパ－シャル時がこえてるかどうか調べる
        If (pvtACPI0_Back.MachineM.TotalHc > pvtACPI0_Back.MachineM.rHc) Then
            tmpDECIDE = "＞"
            SetCOLOR(1, lblDecide(14))
        Else
            tmpDECIDE = "≦"
            SetCOLOR(2, lblDecide(14))
        End If
        lblDecide(14).Text = tmpDECIDE

        lblDecide(15).Text = strform(W_to_kW(pvtACPI0_Back.MachineM.rHc), 5, 1)

        '暖房能力 の 検定結果表示
        If (pvtACPI0_Back.MachineM.TotalHh > pvtACPI0_Back.MachineM.rHh) Then
            tmpDECIDE = "＞"
            SetCOLOR(1, lblDecide(16))
        Else
            tmpDECIDE = "≦"
            SetCOLOR(2, lblDecide(16))
        End If
        lblDecide(16).Text = tmpDECIDE

        lblDecide(17).Text = strform(W_to_kW(pvtACPI0_Back.MachineM.rHh), 5, 1)

        lblrH(2).Text = strform(W_to_kW(pvtACPI0_Back.MachineM.rHc), 5, 1)

        lblrH(3).Text = strform(W_to_kW(pvtACPI0_Back.MachineM.rHh), 5, 1)

        'アドレスラベル
        For i = 1 To a_ACPNum
            '************ 第１列(タイトル列) のセット *************
            strBuf = RNum(i) + vbTab

            ' A houi of 50 shows the fixed outside-air text. Any other value picks the (houi +
            ' 1)th delimited field of GBL_HouiKigou, so houi 0 gives the first field.
            strBuf = strBuf & VB.IIf(a_ACPDATA(i).houi = 50, "外気", MidDelim(GBL_HouiKigou, a_ACPDATA(i).houi + 1)) & vbTab

            strBuf = strBuf & a_ACPDATA(i).MachineM.Kataban
            '2014/09/10 追加 台数表示 Start
            If a_ACPDATA(i).Plan.n > 1 Then
                ' The unit count appears only when n is above 1. Otherwise a blank second line
                ' keeps every cell at two lines, cooling above heating.
                strBuf = strBuf & vbLf & Strf(a_ACPDATA(i).Plan.n, 2, 0) & " 台"
            Else
                strBuf = strBuf & vbLf & " "
            End If
            '2014/09/10 追加 台数表示 E N D

            strBuf = strBuf & vbTab & gcGetStringByCalc("冷房", 2, tmpKeisanKubun) & vbLf
            ' Within a cell, vbLf separates the cooling line from the heating line, and vbTab
            ' moves to the next column; the row string spans eight columns in total.
            strBuf = strBuf & gcGetStringByCalc("暖房", 3, tmpKeisanKubun) & vbTab

            'BBS No.6
            '能力
            strBuf = strBuf & gcGetStringByCalc(Strf(W_to_kW(a_ACPDATA(i).MachineM.CapaC), 5, 1), 2, tmpKeisanKubun) & vbLf
            strBuf = strBuf & gcGetStringByCalc(Strf(W_to_kW(a_ACPDATA(i).MachineM.CapaH), 5, 1), 3, tmpKeisanKubun) & vbTab

            '最大能力
            If a_ACPDATA(i).houi = 50 Then
                ' Outside-air units (houi 50) divide capacity by the IAcr percentage, while other
                ' units multiply by it. For CapaC 5000 and IAcr 80 that gives 6250 for outside air
                ' and 4000 otherwise.
                sngWork = a_ACPDATA(i).MachineM.CapaC / (a_ACPDATA(i).MachineM.IAcr / 100)
            Else
                sngWork = a_ACPDATA(i).MachineM.CapaC * (a_ACPDATA(i).MachineM.IAcr / 100)
            End If
            ' The value is rounded by DROUND, truncated to Integer by CInt and then passed through
            ' RoundExtention. The result is kept for both the display and the later comparison.
            sngTmpCoolCapa = RoundExtention(CInt(Round.DROUND(sngWork, 1)), 1)
            strBuf = strBuf & gcGetStringByCalc(Strf(W_to_kW(sngTmpCoolCapa), 6, 1), 2, tmpKeisanKubun) & vbLf

            If a_ACPDATA(i).houi = 50 Then
                sngWork = a_ACPDATA(i).MachineM.CapaH / (a_ACPDATA(i).MachineM.IAhr / 100)
            Else
                sngWork = a_ACPDATA(i).MachineM.CapaH * (a_ACPDATA(i).MachineM.IAhr / 100)
            End If
            sngTmpHeatCapa = RoundExtention(CInt(Round.DROUND(sngWork, 1)), 1)
            strBuf = strBuf & gcGetStringByCalc(Strf(W_to_kW(sngTmpHeatCapa), 6, 1), 3, tmpKeisanKubun) & vbTab

            ' Each unit's share of the rated load is its maximum capacity times rHc divided by the
            ' total partial load. For example, 4000 × 12000 / 10000 = 4800. Unchecked takes rHc
            ' and the totals from a_ACPDATA(0), and checked takes them from pvtACPI0_Back. The
            ' cooling guard tests only for zero, whereas the heating guard tests for zero or
            ' below.
            If ChkBefore.CheckState = System.Windows.Forms.CheckState.Unchecked Then
                If a_ACPDATA(0).MachineM.TotalHc = 0 Then
                    sngWork = 0
                Else
                    sngWork = (sngTmpCoolCapa / a_ACPDATA(0).MachineM.TotalHc * a_ACPDATA(0).MachineM.rHc)
                End If
                sngTmpCool = RoundExtention(CInt(Round.DROUND(sngWork, 1)), 1)

                strBuf = strBuf & gcGetStringByCalc(Strf(W_to_kW(sngTmpCool), 6, 1), 2, tmpKeisanKubun)
                strBuf = strBuf & vbLf

                If a_ACPDATA(0).MachineM.TotalHh <= 0 Then
                    sngWork = 0
                Else
                    sngWork = (sngTmpHeatCapa / a_ACPDATA(0).MachineM.TotalHh * a_ACPDATA(0).MachineM.rHh)
                End If
                sngTmpHeat = RoundExtention(CInt(Round.DROUND(sngWork, 1)), 1)
                strBuf = strBuf & gcGetStringByCalc(Strf(W_to_kW(sngTmpHeat), 6, 1), 3, tmpKeisanKubun)
            Else
                With pvtACPI0_Back.MachineM
                    If .TotalHc = 0 Then
                        sngWork = 0
                    Else
                        sngWork = (sngTmpCoolCapa / .TotalHc * .rHc)
                    End If
                    sngTmpCool = RoundExtention(CInt(Round.DROUND(sngWork, 1)), 1)

                    strBuf = strBuf & gcGetStringByCalc(Strf(W_to_kW(sngTmpCool), 6, 1), 2, tmpKeisanKubun)
                    strBuf = strBuf & vbLf

                    If .TotalHh <= 0 Then
                        sngWork = 0
                    Else
                        sngWork = (sngTmpHeatCapa / .TotalHh * .rHh)
                    End If
                    sngTmpHeat = RoundExtention(CInt(Round.DROUND(sngWork, 1)), 1)
                    strBuf = strBuf & gcGetStringByCalc(Strf(W_to_kW(sngTmpHeat), 6, 1), 3, tmpKeisanKubun)
                End With
            End If

            strBuf = strBuf & vbTab

            'BBS No.6
            If (tmpKeisanKubun = 1) Or (tmpKeisanKubun = 2) Then
                If (sngTmpCool > a_ACPDATA(i).MachineM.rHc) Then
                    strBuf = strBuf & "＞"
                ElseIf (sngTmpCool = a_ACPDATA(i).MachineM.rHc) Then
                    strBuf = strBuf & "≧"
                Else
                    strBuf = strBuf & "＜"
                End If
            End If

            strBuf = strBuf & gcGetStringByCalc(Strf(W_to_kW(a_ACPDATA(i).MachineM.rHc), 6, 1), 2, tmpKeisanKubun) & vbLf

            'BBS No.6
            If (tmpKeisanKubun = 1) Or (tmpKeisanKubun = 3) Then
                If (sngTmpHeat > a_ACPDATA(i).MachineM.rHh) Then
                    strBuf = strBuf & "＞"
                ElseIf (sngTmpHeat = a_ACPDATA(i).MachineM.rHh) Then
                    strBuf = strBuf & "≧"
                Else
                    strBuf = strBuf & "＜"
                End If
            End If

            strBuf = strBuf & gcGetStringByCalc(Strf(W_to_kW(a_ACPDATA(i).MachineM.rHh), 6, 1), 3, tmpKeisanKubun)

            'SSに表示
            setSPDClip(spdACPMInside_Sheet1, i - 1, 0, 1, 8, strBuf)
        Next i

        ' Resizing runs after every row is filled and before layout resumes, so it sees the final
        ' contents.
        Resize_spdACPMInside()

        'SS描画再開
        spdACPMInside.ResumeLayout()

        GBLDebugTrace.ZZExit("ACPMTDADispO4")

    End Sub


    ''' <summary>
    ''' Reads only element 0 of a_ACPDATA. A model code of "********" is treated as "no model",
    ''' which fills the check labels with placeholders instead of results. The rate and formula
    ''' labels are filled in both cases, and KatabanComp runs near the end, after
    ''' gDisableDispByCalc.
    ''' </summary>
    Private Sub ACPDispMTO3(ByRef a_ACPDATA() As typAcp.ACPMInformRec)
        '-------------------------------------------------------------------------
        '********  機能  : 選定結果を表示するｻﾌﾞﾙｰﾁﾝ  for D.1,D.2,D.3
        '        引数 :  a_ACPDATA()
        '        説明  : 該当の機種の情報は既にpublic変数に格納されているものとする
        '                このサブルーチンを使用する場合は、必ず最初にkataban_compサブルーチンをコールすること。
        '                (tdakatのPresetを持ってこようと思ったが、止め)
        '********  返送値  : なし
        '*******    履　歴  :  00/06/06  ０．５馬力はこちらにきている。合わないが・・・
        '
        '-------------------------------------------------------------------------
        GBLDebugTrace.ZZEnt("ACPDispMTO3")

        Dim lngCalcHC As Integer
        Dim strBuf As String

        ' The flag stays at 0 for the whole routine and becomes 1 only at its last step, so an
        ' exception in between leaves it at 0.
        FrmActivateFlag = 0 'ﾌｫｰﾑロード中に使用するﾌﾗｸﾞ


        If a_ACPDATA(0).MachineM.Kataban <> "********" Then

            lblKataban(2).Text = a_ACPDATA(0).MachineM.Kataban

            '定格能力の20％の(ｴﾈﾙｷﾞｰベース)時の能力が定格値付近にないと能力不足とされるのか?
            '上記をチェックする。
            '不足とされる場合も、該当機種の能力をあえて出力し逆に検定比は出力しないことにする。

            '冷房能力
            '-----------------------------------------------------------------
            '□最大能力は風量変化率を考慮して、その20%部分負荷能力で表示する。
            '  該当機種の区分分離時の室内機風量をその20%部分負荷時の風量値にあわせ
            '  その逆に風量をかけた値が90%,100%加算する前の定格能力

            '【処理】
            '    -ACPh * (風量変化率 / 100)-
            'Pmax = -----------------------------
            '               定格能力加算率
            lngCalcHC = CInt(Round.DROUND(a_ACPDATA(0).Plan.Hc / (a_ACPDATA(0).MachineM.OAcr / 100) / (a_ACPDATA(0).MachineM.HKcr / 100), 1))
            ' The required maximum is the plan load divided by the OAcr and HKcr ratios, then
            ' rounded. For example, Hc 4500 with OAcr 90 and HKcr 100 gives 4500 / 0.9 / 1.0 =
            ' 5000. This rounded value is what gets compared with CapaC.
            lngCalcHC = RoundAce.RoundExtention(lngCalcHC, 1)

            '★検定比(最大能力/負荷能力)
            If lngCalcHC <= a_ACPDATA(0).MachineM.CapaC Then
                ' "≦" means the required maximum fits within the model's capacity, and a tie
                ' counts as fitting.
                strBuf = "≦"
                SetCOLOR(2, lblDecide(0))
            Else
                strBuf = "＞"
                SetCOLOR(1, lblDecide(0))
            End If
            lblDecide(0).Text = strBuf

            lblDecide(1).Text = strform(W_to_kW(a_ACPDATA(0).MachineM.CapaC), 5, 1)

            '---------------------------------------------------------------------
            '暖房能力
            '-----------------------------------------------------------------
            '【処理】
            '    -ACPh * (風量変化率 / 100)-
            'Pmax = -----------------------------
            '               定格能力加算率
            lngCalcHC = CInt(Round.DROUND(a_ACPDATA(0).Plan.hh / (a_ACPDATA(0).MachineM.OAhr / 100) / (a_ACPDATA(0).MachineM.HKhr / 100), 1))
            ' Heating repeats the cooling steps with hh, OAhr and HKhr, and the result is compared
            ' against CapaH.
            lngCalcHC = RoundAce.RoundExtention(lngCalcHC, 1)

            '★検定比(最大能力/負荷能力)
            If lngCalcHC <= a_ACPDATA(0).MachineM.CapaH Then
                strBuf = "≦"
                SetCOLOR(2, lblDecide(2))
            Else
                strBuf = "＞"
                SetCOLOR(1, lblDecide(2))
            End If
            lblDecide(2).Text = strBuf

            lblDecide(3).Text = strform(W_to_kW(a_ACPDATA(0).MachineM.CapaH), 5, 1)

            '
            '出力画面には日程が2行しか割り当てられておりません。
            '

            '冷房能力 の 検定結果表示 即ち、定常時をパ－シャル時がこえてるかどうか調べる
            If (a_ACPDATA(0).MachineM.TotalHc > a_ACPDATA(0).MachineM.rHc) Then
                strBuf = "＞"
                SetCOLOR(1, lblDecide(4))
            Else
                strBuf = "≦"
                SetCOLOR(2, lblDecide(4))
            End If
            lblDecide(4).Text = strBuf

            lblDecide(5).Text = strform(W_to_kW(a_ACPDATA(0).MachineM.rHc), 5, 1)

            '暖房能力 の 検定結果表示 即ち、定常時をパ－シャル時がこえてるかどうか調べる
            If (a_ACPDATA(0).MachineM.TotalHh > a_ACPDATA(0).MachineM.rHh) Then
                strBuf = "＞"
                SetCOLOR(1, lblDecide(6))
            Else
                strBuf = "≦"
                SetCOLOR(2, lblDecide(6))
            End If
            lblDecide(6).Text = strBuf

            lblDecide(7).Text = strform(W_to_kW(a_ACPDATA(0).MachineM.rHh), 5, 1)

            lblrH(0).Text = strform(W_to_kW(a_ACPDATA(0).MachineM.rHc), 5, 1)
            lblrH(1).Text = strform(W_to_kW(a_ACPDATA(0).MachineM.rHh), 5, 1)
        Else
            ' The placeholder branch blanks the symbol labels (even indices) and puts stars in the
            ' value labels (odd indices and lblrH).
            lblKataban(2).Text = "********"
            lblDecide(0).Text = ""
            lblDecide(1).Text = "******"
            lblDecide(2).Text = ""
            lblDecide(3).Text = "******"
            lblDecide(4).Text = ""
            lblDecide(5).Text = "******"
            lblDecide(6).Text = ""
            lblDecide(7).Text = "******"

            lblrH(0).Text = "******"
            lblrH(1).Text = "******"
        End If

        ' Percentages are shown as ratios with three decimals, so an OAcr of 95 appears as 0.95
        ' formatted by Strf.
        lblRevc(0).Text = Strf((a_ACPDATA(0).MachineM.OAcr / 100), 5, 3)
        lblRevh(0).Text = Strf((a_ACPDATA(0).MachineM.OAhr / 100), 5, 3)

        lblRevc(1).Text = Strf((a_ACPDATA(0).MachineM.HKcr / 100), 5, 3)
        lblRevh(1).Text = Strf((a_ACPDATA(0).MachineM.HKhr / 100), 5, 3)

        '計算式１
        lngCalcHC = CInt(Round.DROUND(a_ACPDATA(0).Plan.Hc / (a_ACPDATA(0).MachineM.OAcr / 100) / (a_ACPDATA(0).MachineM.HKcr / 100), 1))

        ' This formula text shows the division result before RoundExtention, with three decimals.
        ' lblHco1(1) then shows the value after RoundExtention, which matches the figure compared
        ' in the check above.
        lblHco1(0).Text = strform(W_to_kW(a_ACPDATA(0).Plan.Hc), 5, 1) & "／" & Strf((a_ACPDATA(0).MachineM.OAcr / 100), 5, 3) & "／" & Strf((a_ACPDATA(0).MachineM.HKcr / 100), 5, 3) & "＝" & strform(W_to_kW(lngCalcHC), 7, 3)

        lngCalcHC = RoundAce.RoundExtention(lngCalcHC, 1)
        lblHco1(1).Text = strform(W_to_kW(lngCalcHC), 5, 1)

        '計算式２
        lngCalcHC = CInt(Round.DROUND(a_ACPDATA(0).Plan.hh / (a_ACPDATA(0).MachineM.OAhr / 100) / (a_ACPDATA(0).MachineM.HKhr / 100), 1))

        lblHho1(0).Text = strform(W_to_kW(a_ACPDATA(0).Plan.hh), 5, 1) & "／" & Strf((a_ACPDATA(0).MachineM.OAhr / 100), 5, 3) & "／" & Strf((a_ACPDATA(0).MachineM.HKhr / 100), 5, 3) & "＝" & strform(W_to_kW(lngCalcHC), 7, 3)

        lngCalcHC = RoundAce.RoundExtention(lngCalcHC, 1)

        lblHho1(1).Text = strform(W_to_kW(lngCalcHC), 5, 1)

        '冷房暖房の各ﾊﾟ-ｼｬﾙ時状態の負荷を表示
        lblHci4(0).Text = strform(W_to_kW(a_ACPDATA(0).MachineM.TotalHc), 5, 1)
        lblHci4(1).Text = lblHci4(0).Text

        lblHhi4(0).Text = strform(W_to_kW(a_ACPDATA(0).MachineM.TotalHh), 5, 1)
        lblHhi4(1).Text = lblHhi4(0).Text

        ' gDisableDispByCalc receives this method's own name and the calculation category.
        ' KatabanComp runs only after it.
        Call gDisableDispByCalc(Me, System.Reflection.MethodBase.GetCurrentMethod.Name, CType(a_ACPDATA(0).Plan.KeisanKubun, Short), -1)
        Call KatabanComp(a_ACPDATA(0))

        ' Set to 1 only after every label has been written.
        FrmActivateFlag = 1 'ﾌｫｰﾑロード終了

        GBLDebugTrace.ZZExit("ACPDispMTO3")

    End Sub
End Class
