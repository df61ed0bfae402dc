' Fills the machine-pin form frmMACPin with a capacity check for the cooling and heating sides.
' Six area factors are read from the machine record, scaled down by 100, and shown. Each side's
' planned load is divided by the product of its three factors to give Kc or Kh. That result is
' then compared with the machine's CapaC or CapaH. Form events stay suppressed from the flag set
' after clearing until the flag is restored at the end.
Option Strict Off
Option Explicit On

Imports FarPoint.Win
Imports System.Math
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Module AceMPDsp

    Public Sub AHPP3Disp(ByRef ACPDATA As typAcp.ACPInformRec, ByRef ACPSDR As typAcps.ACPSelectDataRec)
        Dim BW(6) As Single
        Dim HC(3) As Single
        Dim JCAL(3) As Single

        'FrmMachinePin の内容をクリア
        CLEAR_TEXT_BOX(frmMACPin)

        ' Zero here and 1 at the end bracket every label write, so the order of these two
        ' assignments matters.
        frmMACPin.FrmActivateFlag = 0 'イベント抑止

        '条件、伝熱面積
        '****************
        BW(1) = ACPDATA.Machine.OAcr / 100
        BW(2) = ACPDATA.Machine.IAcr / 100
        BW(3) = ACPDATA.Machine.HKcr / 100
        BW(4) = ACPDATA.Machine.OAhr / 100
        BW(5) = ACPDATA.Machine.IAhr / 100
        BW(6) = ACPDATA.Machine.HKhr / 100

        Dim i As Short
        ' Factor i goes to label i-1, so factors 1–3 (cooling) land in labels 0–2 and factors 4–6
        ' (heating) in labels 3–5; for example, OAcr 120 displays as 1.200.
        For i = 1 To 6
            frmMACPin.lblRevc(i - 1).Text = Strf_.Strf(BW(i), 5, 3)
        Next

        Dim Kc, Kh As Integer

        '計算Hc
        '***********
        frmMACPin.lblCalcHc(0).Text = Strf_.strform(InputManSub.W_to_kW(ACPDATA.Plan.Hc), 5, 1)
        frmMACPin.lblCalcHc(2).Text = Strf_.Strf(BW(1), 5, 3) & "×" & Strf_.Strf(BW(2), 5, 3) & "×" & Strf_.Strf(BW(3), 5, 3)
        ' A zero product skips the division, so Kc stays 0 and is displayed as 0.
        If BW(1) * BW(2) * BW(3) <> 0 Then
            ' For example, Hc 10800 over 1.2×1.0×0.9 = 1.08 gives 10000.
            Kc = Round.DROUND(ACPDATA.Plan.Hc / (BW(1) * BW(2) * BW(3)), 1)
        End If
        frmMACPin.lblCalcHc(1).Text = Strf_.strform(InputManSub.W_to_kW(ACPDATA.Plan.hh), 5, 1)
        frmMACPin.lblCalcHc(3).Text = Strf_.Strf(BW(4), 5, 3) & "×" & Strf_.Strf(BW(5), 5, 3) & "×" & Strf_.Strf(BW(6), 5, 3)
        If BW(4) * BW(5) * BW(6) <> 0 Then
            Kh = Round.DROUND(ACPDATA.Plan.hh / (BW(4) * BW(5) * BW(6)), 1)
        End If

        '計算Ｋｃ×面積
        '*****************
        '定格
        frmMACPin.lblRevHc(2).Text = "＝ " & Strf_.strform(InputManSub.W_to_kW(Kc), 7, 3)

        frmMACPin.lblRevHc(0).Text = Strf_.strform(InputManSub.W_to_kW(RoundAce.RoundExtention(Kc, 1)), 5, 1)

        ' Within capacity shows ≦ with colour code 2, and over capacity shows ＞ with code 1.
        If Kc <= ACPDATA.Machine.CapaC Then
            Dim cod As Short
            cod = 2
            SetColor_.SetCOLOR(cod, frmMACPin.lblRevHc(4))
            frmMACPin.lblRevHc(4).Text = "≦"
        Else
            Dim cod As Short
            cod = 1
            SetColor_.SetCOLOR(cod, frmMACPin.lblRevHc(4))
            frmMACPin.lblRevHc(4).Text = "＞"
        End If
        frmMACPin.lblRevHc(6).Text = Strf_.strform(InputManSub.W_to_kW(ACPDATA.Machine.CapaC), 5, 1)

        '変更
        frmMACPin.lblRevHc(3).Text = "＝ " & Strf_.strform(InputManSub.W_to_kW(Kh), 7, 3)

        'V3.0 'V4.0
        '定格
        frmMACPin.lblRevHc(1).Text = Strf_.strform(InputManSub.W_to_kW(RoundAce.RoundExtention(Kh, 1)), 5, 1)

        ' The heating side repeats the cooling rule, comparing Kh with CapaH on labels 5 and 7.
        If Kh <= ACPDATA.Machine.CapaH Then
            Dim cod As Short
            cod = 2
            SetColor_.SetCOLOR(cod, frmMACPin.lblRevHc(5))
            frmMACPin.lblRevHc(5).Text = "≦"
        Else
            Dim cod As Short
            cod = 1
            SetColor_.SetCOLOR(cod, frmMACPin.lblRevHc(5))
            frmMACPin.lblRevHc(5).Text = "＞"
        End If
        frmMACPin.lblRevHc(7).Text = Strf_.strform(InputManSub.W_to_kW(ACPDATA.Machine.CapaH), 5, 1)
        'V3.0
        '能力確認選択の場合の設定
        AceSanteiDspSub.gDisableDispByCalc(frmMACPin, System.Reflection.MethodBase.GetCurrentMethod.Name, ACPDATA.Plan.KeisanKubun, -1)

        frmMACPin.FrmActivateFlag = 1

    End Sub

End Module
