' Fills the fan tab of frmMACU from one typAcu.ACUInformRec: DispTab5 and DispTab5C each copy
' machine, capacity, ventilation and air-state values from the record into labels, building the
' capacity and supply-air formulas as text. Both follow the same order. They set FrmActivateFlag
' to 0 and write the model, skip the machine block for the asterisk model, and skip cooling fields
' when Syurui is 1. They then hand the method name to gDisableDispByCalc and call mSetSDUInvisible
' before setting the flag back to 1. mSetSDUInvisible runs last so that, when gblIsSDU is set, its
' blanking wins over the values just written. DispTab5C also shows the filter selection and
' lblYukouKashitsu, but not the coil row or lblSenGT.
Option Strict Off
Option Explicit On

Partial Friend Class frmMACU
    Inherits System.Windows.Forms.Form

#Region "SUB(TAB5)"

    '----- ACU TAB5 [送風機(1)タブ] -----

    Private Sub DispTab5(ByRef ACUIDATA As typAcu.ACUInformRec)

        ' Wcstr is reused as scratch text for every label, and WU holds the rounded capacity
        ' product before it is formatted.
        Dim Wcstr As String
        Dim Wcstr2 As String
        Dim Wcv As Single
        Dim Wcv2 As Single
        Dim WU As Integer

        Const ProcName As String = "DispTab5"
        AppMain.GBLDebugTrace.ZZEnt(ProcName)

        ' FrmActivateFlag stays 0 for the whole fill and is set back to 1 only at the end, so any
        ' code that reads it sees the form as inactive while the labels change.
        FrmActivateFlag = 0

        lblSenKataban.Text = ACUIDATA.Machine.Kataban

        '送風機種数
        Wcstr = Strf_.strform(ACUIDATA.Machine.Q, 6, 0)
        ' The fan count is written before the placeholder check, so it shows even when the model
        ' is eight asterisks; DispTab5C writes it only inside that check.
        lblSenFanSA(0).Text = Wcstr
        lblSenFanSA(1).Text = Wcstr


        ' A model of eight asterisks skips every machine-derived label below, and those labels
        ' keep whatever text they held before.
        If ACUIDATA.Machine.Kataban <> "********" Then

            '空調能力(冷房)
            If ACUIDATA.Syurui <> 1 Then
                Wcstr = Strf_.strform(InputManSub.W_to_kW(ACUIDATA.Machine.CapaC), 5, 1)
                lblSenNouryoku(0).Text = Wcstr
            End If

            '空調能力(暖房)
            Wcstr = Strf_.strform(InputManSub.W_to_kW(ACUIDATA.Machine.CapaH), 5, 1)
            lblSenNouryoku(1).Text = Wcstr


            'Coil
            lblSenCoil.Text = ACUIDATA.Machine.CoilRow
            ' Only DispTab5 shows the coil row and makes its label visible.
            lblSenCoil.Visible = True

            '熱水入口温度
            Wcstr = Strf_.Strf(ACUIDATA.Machine.raitW, 5, 2)
            lblSenRaitW.Text = "＝" & Wcstr

            '冷水流量・冷媒流量(冷房)
            If ACUIDATA.Syurui <> 1 Then
                Wcstr = Strf_.Strf(ACUIDATA.Machine.revWC, 5, 2)
                lblSenRevW(0).Text = "冷却" & Wcstr
            End If
            Wcstr = Strf_.Strf(ACUIDATA.Machine.revWH, 5, 2)
            lblSenRevW(1).Text = "加熱" & Wcstr

            If ACUIDATA.Syurui <> 1 Then
                Wcstr = Strf_.Strf(ACUIDATA.Machine.revAC, 5, 2)
                lblSenRevA(0).Text = "冷却" & Wcstr
            End If
            Wcstr = Strf_.Strf(ACUIDATA.Machine.revAH, 5, 2)
            lblSenRevA(1).Text = "加熱" & Wcstr

            '空調能力
            If ACUIDATA.Syurui <> 1 Then

                Wcstr = Strf_.strform(InputManSub.W_to_kW(ACUIDATA.Machine.CapaC), 6, 1)
                Wcstr = Wcstr & "×" & Strf_.Strf(ACUIDATA.Machine.revWC, 4, 2)
                Wcstr = Wcstr & "×" & Strf_.Strf(ACUIDATA.Machine.revAC, 4, 2)
                ' The corrected cooling capacity is recomputed from the record rather than read
                ' from it: for CapaC 10000, revWC 0.95 and revAC 1.02 the product 9690 goes
                ' through Round.DROUND and CInt before W_to_kW and strform turn it into text.
                WU = CInt(Round.DROUND((ACUIDATA.Machine.CapaC * ACUIDATA.Machine.revWC * ACUIDATA.Machine.revAC), 1.0R))
                Wcstr = Wcstr & "＝" & Strf_.strform(InputManSub.W_to_kW(WU), 7, 3)
            Else
                ' The formula is blank but keeps its separators, so the label layout matches the
                ' cooling case when Syurui is 1.
                Wcstr = "      ×    ×    ＝      "
            End If
            lblSenNouryoku(2).Text = "冷却能力＝" & Wcstr


            Wcstr = Strf_.strform(InputManSub.W_to_kW(ACUIDATA.Machine.CapaH), 6, 1)
            Wcstr = Wcstr & "×" & Strf_.Strf(ACUIDATA.Machine.revWH, 4, 2)
            Wcstr = Wcstr & "×" & Strf_.Strf(ACUIDATA.Machine.revAH, 4, 2)
            WU = CInt(Round.DROUND((ACUIDATA.Machine.CapaH * ACUIDATA.Machine.revWH * ACUIDATA.Machine.revAH), 1.0R))
            Wcstr = Wcstr & "＝" & Strf_.strform(InputManSub.W_to_kW(WU), 7, 3)
            lblSenNouryoku(3).Text = "加熱能力＝" & Wcstr

            '空調能力(補正)
            If ACUIDATA.Syurui <> 1 Then
                Wcstr = Strf_.strform(InputManSub.W_to_kW(ACUIDATA.Machine.CapaCR), 5, 1)
                lblSenHosei(0).Text = Wcstr
                ' Equality falls into the ≧ branch: CapaCR 12000 against Hc 12000 shows ≧ with
                ' SetCOLOR code 2, and only a strictly smaller CapaCR gives ＜ with code 1.
                If ACUIDATA.Machine.CapaCR < ACUIDATA.Capacity.Hc Then
                    Wcstr2 = "＜"
                    SetColor_.SetCOLOR(1, lblSenHosei(4))
                Else
                    Wcstr2 = "≧"
                    SetColor_.SetCOLOR(2, lblSenHosei(4))
                End If
                lblSenHosei(4).Text = Wcstr2
            End If

            Wcstr = Strf_.strform(InputManSub.W_to_kW(ACUIDATA.Machine.CapaHR), 5, 1)
            lblSenHosei(1).Text = Wcstr
            ' The same comparison is made for heating, against Capacity.hh, on lblSenHosei(5).
            If ACUIDATA.Machine.CapaHR < ACUIDATA.Capacity.hh Then
                Wcstr2 = "＜"
                SetColor_.SetCOLOR(1, lblSenHosei(5))
            Else
                Wcstr2 = "≧"
                SetColor_.SetCOLOR(2, lblSenHosei(5))
            End If
            lblSenHosei(5).Text = Wcstr2

        End If

        ' The required capacities Hc and hh are shown even for the asterisk model, since they come
        ' from Capacity rather than Machine.
        If ACUIDATA.Syurui <> 1 Then
            Wcstr = Strf_.strform(InputManSub.W_to_kW(ACUIDATA.Capacity.Hc), 5, 1)
            lblSenHosei(2).Text = Wcstr
        End If

        Wcstr = Strf_.strform(InputManSub.W_to_kW(ACUIDATA.Capacity.hh), 5, 1)
        lblSenHosei(3).Text = Wcstr

        '送風量
        Wcstr = Strf_.strform(ACUIDATA.Ventirate.Qs, 6, 0)
        lblSenSA.Text = Wcstr

        ' The formatted Qs text from the line above is reused inside the formula string.
        Wcstr = "   ＝1.2×" & Wcstr & "×("
        Wcstr = Wcstr & Strf_.Strf(ACUIDATA.AirPicture.AirH(4).X, 6, 4)
        Wcstr = Wcstr & "－" & Strf_.Strf(ACUIDATA.AirPicture.AirH(3).X, 6, 4) & ")"
        lblSenGs(0).Text = Wcstr

        ' The difference of AirH(4).X and AirH(3).X goes through Round.AROUND before the
        ' multiplication, so the result can differ from a product of the unrounded values: Qs 3000
        ' with a difference of 0.0025 gives 1.2 × 3000 × 0.0025 = 9.0.
        Wcv = ACUIDATA.AirPicture.AirH(4).X - ACUIDATA.AirPicture.AirH(3).X
        Wcv = Round.AROUND(Wcv, 10000.0F)
        Wcv2 = 1.2 * ACUIDATA.Ventirate.Qs * Wcv
        Wcstr = "   ＝ " & Strf_.strform(Wcv2, 7, 1)
        lblSenGs(1).Text = Wcstr

        '空調能力(顕熱)
        If ACUIDATA.Capacity.CHc > 0 Then
            Wcstr = Strf_.strform(InputManSub.W_to_kW(ACUIDATA.Capacity.CHc), 6, 1)
        Else
            Wcstr = "------"
        End If
        lblSenSainetsu.Text = Wcstr

        '空調能力(加湿)
        If ACUIDATA.Capacity.CGh > 0 Then
            Wcstr = Strf_.strform(InputManSub.W_to_kW(ACUIDATA.Capacity.CGh), 6, 1)
        Else
            Wcstr = "------"
        End If
        lblSenKashitsuNetsu.Text = Wcstr

        ' GT is displayed as stored in Capacity and is not divided here, so the text
        ' Gs／KashiKou＝GT only mirrors what the record already holds.
        Wcstr = Strf_.strform(ACUIDATA.Capacity.Gs, 7, 1) & "／" & Strf_.Strf(ACUIDATA.Ventirate.KashiKou, 4, 2) & "＝ " & Strf_.strform(ACUIDATA.Capacity.GT, 7, 1)
        lblSenGT.Text = Wcstr

        ' GetCurrentMethod.Name passes "DispTab5" here and "DispTab5C" in the other routine,
        ' together with KeisanKubun and Syurui.
        Call gDisableDispByCalc(Me, System.Reflection.MethodBase.GetCurrentMethod.Name, ACUIDATA.Capacity.KeisanKubun, ACUIDATA.Syurui)

        ' This call must stay after every label write; moving it earlier would let the values
        ' above overwrite the SDU blanking.
        mSetSDUInvisible()

        FrmActivateFlag = 1
        AppMain.GBLDebugTrace.ZZExit(ProcName)
    End Sub

    Private Sub mSetSDUInvisible()
        AppMain.GBLDebugTrace.ZZEnt("DispTab5C")
        ' With gblIsSDU False nothing changes; when True it hides picKoukanki, disables three
        ' inputs and clears the sensible heat, humidifying heat, Gs, GT and lblYukouKashitsu
        ' labels.
        If gblIsSDU = True Then
            picKoukanki.Visible = False
            txtOAhosei.Enabled = False
            cboBasicKashitsu.Enabled = False
            txtKashiKou.Enabled = False
            lblSenSainetsu.Text = "------"
            lblSenKashitsuNetsu.Text = "------"
            lblSenGs(0).Text = ""
            lblSenGs(1).Text = ""
            lblSenGT.Text = ""

            lblYukouKashitsu.Text = ""

        End If
        AppMain.GBLDebugTrace.ZZExit("DispTab5C")
    End Sub

    Private Sub DispTab5C(ByRef ACCIDATA As typAcu.ACUInformRec)

        Dim Wcstr As String
        Dim Wcstr2 As String
        Dim Wcv As Single
        Dim Wcv2 As Single
        Dim WU As Integer


        Const ProcName As String = "DispTab5C"
        AppMain.GBLDebugTrace.ZZEnt(ProcName)

        FrmActivateFlag = 0

        lblSenKataban.Text = ACCIDATA.Machine.Kataban

        ' Unlike DispTab5, the fan count and Qs sit inside the placeholder check, so an asterisk
        ' model leaves them unchanged.
        If ACCIDATA.Machine.Kataban <> "********" Then

            '送風機種数
            Wcstr = Strf_.strform(ACCIDATA.Machine.Q, 6, 0)
            lblSenFanSA(0).Text = Wcstr
            lblSenFanSA(1).Text = Wcstr

            '空調能力(冷房)
            If ACCIDATA.Syurui <> 1 Then
                Wcstr = Strf_.strform(InputManSub.W_to_kW(ACCIDATA.Machine.CapaC), 5, 1)
                lblSenNouryoku(0).Text = Wcstr
            End If

            '空調能力(暖房)
            Wcstr = Strf_.strform(InputManSub.W_to_kW(ACCIDATA.Machine.CapaH), 5, 1)
            lblSenNouryoku(1).Text = Wcstr

            '熱水入口温度
            Wcstr = Strf_.Strf(ACCIDATA.Machine.raitW, 5, 2)
            lblSenRaitW.Text = "＝" & Wcstr

            '冷水流量・冷媒流量(冷房)
            If ACCIDATA.Syurui <> 1 Then
                Wcstr = Strf_.Strf(ACCIDATA.Machine.revWC, 5, 2)
                lblSenRevW(0).Text = "冷却" & Wcstr
            End If
            Wcstr = Strf_.Strf(ACCIDATA.Machine.revWH, 5, 2)
            lblSenRevW(1).Text = "加熱" & Wcstr

            If ACCIDATA.Syurui <> 1 Then
                Wcstr = Strf_.Strf(ACCIDATA.Machine.revAC, 5, 2)
                lblSenRevA(0).Text = "冷却" & Wcstr
            End If
            Wcstr = Strf_.Strf(ACCIDATA.Machine.revAH, 5, 2)
            lblSenRevA(1).Text = "加熱" & Wcstr

            '送風量
            Wcstr = Strf_.strform(ACCIDATA.Ventirate.Qs, 6, 0)
            lblSenSA.Text = Wcstr

            '空調能力
            If ACCIDATA.Syurui <> 1 Then
                Wcstr = Strf_.strform(InputManSub.W_to_kW(ACCIDATA.Machine.CapaC), 6, 1)
                Wcstr = Wcstr & "×" & Strf_.Strf(ACCIDATA.Machine.revWC, 4, 2)
                Wcstr = Wcstr & "×" & Strf_.Strf(ACCIDATA.Machine.revAC, 4, 2)
                WU = CInt(Round.DROUND((ACCIDATA.Machine.CapaC * ACCIDATA.Machine.revWC * ACCIDATA.Machine.revAC), 1.0R))
                Wcstr = Wcstr & "＝" & Strf_.strform(InputManSub.W_to_kW(WU), 7, 3)
            Else
                Wcstr = "      ×    ×    ＝      "
            End If
            lblSenNouryoku(2).Text = "冷却能力＝" & Wcstr


            Wcstr = Strf_.strform(InputManSub.W_to_kW(ACCIDATA.Machine.CapaH), 6, 1)
            Wcstr = Wcstr & "×" & Strf_.Strf(ACCIDATA.Machine.revWH, 4, 2)
            Wcstr = Wcstr & "×" & Strf_.Strf(ACCIDATA.Machine.revAH, 4, 2)
            WU = CInt(Round.DROUND((ACCIDATA.Machine.CapaH * ACCIDATA.Machine.revWH * ACCIDATA.Machine.revAH), 1.0R))
            Wcstr = Wcstr & "＝" & Strf_.strform(InputManSub.W_to_kW(WU), 7, 3)
            lblSenNouryoku(3).Text = "加熱能力＝" & Wcstr

            '空調能力(補正)
            If ACCIDATA.Syurui <> 1 Then
                Wcstr = Strf_.strform(InputManSub.W_to_kW(ACCIDATA.Machine.CapaCR), 5, 1)
                lblSenHosei(0).Text = Wcstr
                If ACCIDATA.Machine.CapaCR < ACCIDATA.Capacity.Hc Then
                    Wcstr2 = "＜"
                    SetColor_.SetCOLOR(1, lblSenHosei(4))
                Else
                    Wcstr2 = "≧"
                    SetColor_.SetCOLOR(2, lblSenHosei(4))
                End If
                lblSenHosei(4).Text = Wcstr2
            End If

            Wcstr = Strf_.strform(InputManSub.W_to_kW(ACCIDATA.Machine.CapaHR), 5, 1)
            lblSenHosei(1).Text = Wcstr
            If ACCIDATA.Machine.CapaHR < ACCIDATA.Capacity.hh Then
                Wcstr2 = "＜"
                SetColor_.SetCOLOR(1, lblSenHosei(5))
            Else
                Wcstr2 = "≧"
                SetColor_.SetCOLOR(2, lblSenHosei(5))
            End If
            lblSenHosei(5).Text = Wcstr2

        End If

        If ACCIDATA.Syurui <> 1 Then
            Wcstr = Strf_.strform(InputManSub.W_to_kW(ACCIDATA.Capacity.Hc), 5, 1)
            lblSenHosei(2).Text = Wcstr
        End If

        Wcstr = Strf_.strform(InputManSub.W_to_kW(ACCIDATA.Capacity.hh), 5, 1)
        lblSenHosei(3).Text = Wcstr

        ' Qs is concatenated raw here using default string conversion, without the strform padding
        ' that DispTab5 applies.
        Wcstr = "   ＝1.2×" & ACCIDATA.Ventirate.Qs & "×("
        Wcstr = Wcstr & Strf_.Strf(ACCIDATA.AirPicture.AirH(4).X, 6, 4)
        Wcstr = Wcstr & "－" & Strf_.Strf(ACCIDATA.AirPicture.AirH(3).X, 6, 4) & ")"
        lblSenGs(0).Text = Wcstr

        Wcv = ACCIDATA.AirPicture.AirH(4).X - ACCIDATA.AirPicture.AirH(3).X
        Wcv = Round.AROUND(Wcv, 10000.0F)
        Wcv2 = 1.2 * ACCIDATA.Ventirate.Qs * Wcv
        Wcstr = "   ＝ " & Strf_.strform(Wcv2, 7, 1)
        lblSenGs(1).Text = Wcstr

        '空調能力(顕熱)
        If ACCIDATA.Capacity.CHc > 0 Then
            Wcstr = Strf_.strform(InputManSub.W_to_kW(ACCIDATA.Capacity.CHc), 6, 1)
        Else
            Wcstr = "------"
        End If
        lblSenSainetsu.Text = Wcstr

        '空調能力(加湿)
        If ACCIDATA.Capacity.CGh > 0 Then
            Wcstr = Strf_.strform(InputManSub.W_to_kW(ACCIDATA.Capacity.CGh), 6, 1)
        Else
            Wcstr = "------"
        End If
        lblSenKashitsuNetsu.Text = Wcstr

        ' Only DispTab5C fills lblYukouKashitsu, from Capacity.Stearm, and mSetSDUInvisible may
        ' clear it again right afterwards.
        lblYukouKashitsu.Text = Strf_.Strf(ACCIDATA.Capacity.Stearm, 5, 1)
        ' AirFilter is treated as one-based: 1 selects the first entry and 0 gives -1, which
        ' clears the selection, while a value past the end of the list raises
        ' ArgumentOutOfRangeException.
        cboFilter.SelectedIndex = ACCIDATA.Machine.AirFilter - 1

        Call gDisableDispByCalc(Me, System.Reflection.MethodBase.GetCurrentMethod.Name, ACCIDATA.Capacity.KeisanKubun, ACCIDATA.Syurui)

        ' This runs after the lblYukouKashitsu write, so SDU mode still clears that label.
        mSetSDUInvisible()

        FrmActivateFlag = 1

        AppMain.GBLDebugTrace.ZZExit(ProcName)
    End Sub

#End Region
End Class
