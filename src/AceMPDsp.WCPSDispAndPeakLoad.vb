' Fills the device-information labels on frmMACPin from an ACP record, and finds the peak-load
' slot in a HUKA record. WCPSDisp converts watt values with W_to_kW and formats them with Strf.
' For both cooling and heating it then shows a ≦ or ＞ sign comparing the required value against
' capacity, or a blank sign and asterisks when the model code starts with "*". giGetQcTH finds
' which of four slots has the largest summed load, and that slot number selects the same slot in
' giGetLHByHour.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Module AceMPDsp

    '装置情報データ表示
    Public Sub WCPSDisp(ByRef ACPDATA As typAcp.ACPInformRec)
        frmMACPin.lblHz.Text = CStr(ACPDATA.Plan.Hz)
        frmMACPin.lblHc.Text = Strf(W_to_kW(ACPDATA.Plan.Hc), 5, 1)
        ' crev is divided by 100 before formatting, so a crev of 1250 reaches Strf as 12.5.
        frmMACPin.lblRev.Text = Strf(ACPDATA.Machine.crev / 100, 4, 2)
        frmMACPin.lblrHc(0).Text = Strf(W_to_kW(ACPDATA.Machine.rHc), 5, 1)
        ' Plan.hour is 1-based and the combo index is 0-based, so hour 1 selects item 0.
        frmMACPin.cboOAHour.SelectedIndex = ACPDATA.Plan.hour - 1

        '*** 冷却能力表示 ***
        If Left(ACPDATA.Machine.Kataban, 1) = "*" Then
            frmMACPin.lblrHc(1).Text = ""
            SetColor_.SetCOLOR(2, frmMACPin.lblrHc(1))
            frmMACPin.lblrHc(2).Text = "******"
        Else
            Dim stMOJI As String
            ' Equality counts as within capacity, so an rHc equal to CapaC shows ≦ with color 2;
            ' only a strictly larger rHc shows ＞ with color 1.
            If ACPDATA.Machine.rHc <= ACPDATA.Machine.CapaC Then
                stMOJI = "≦"
                SetColor_.SetCOLOR(2, frmMACPin.lblrHc(1))
            Else
                stMOJI = "＞"
                SetColor_.SetCOLOR(1, frmMACPin.lblrHc(1))
            End If
            frmMACPin.lblrHc(1).Text = stMOJI
            frmMACPin.lblrHc(2).Text = Strf(W_to_kW(ACPDATA.Machine.CapaC), 5, 1)
        End If

        '*** 加熱能力表示 ***
        frmMACPin.lblrHc(3).Text = Strf(W_to_kW(ACPDATA.Machine.rHh), 5, 1)
        ' Heating repeats the cooling logic on labels 3 to 5, comparing rHh with CapaH instead.
        If Left(ACPDATA.Machine.Kataban, 1) = "*" Then
            frmMACPin.lblrHc(4).Text = ""
            SetColor_.SetCOLOR(2, frmMACPin.lblrHc(4))
            frmMACPin.lblrHc(5).Text = "******"
        Else
            Dim stMOJI As String
            If ACPDATA.Machine.rHh <= ACPDATA.Machine.CapaH Then
                stMOJI = "≦"
                SetColor_.SetCOLOR(2, frmMACPin.lblrHc(4))
            Else
                stMOJI = "＞"
                SetColor_.SetCOLOR(1, frmMACPin.lblrHc(4))
            End If
            frmMACPin.lblrHc(4).Text = stMOJI
            frmMACPin.lblrHc(5).Text = Strf(W_to_kW(ACPDATA.Machine.CapaH), 5, 1)
        End If

    End Sub


    '冷却Qc
    Public Function giGetQcTH(ByRef HUKA As typAcz.HUKAInfRec, ByRef MAXTH As Integer) As Short
        Const SUB_NAME As String = "giGetQcTH"
        Dim TMPqc As Integer
        Dim TMPTH As Short
        Dim TMPQc2 As Integer
        Dim TMPQc3 As Integer
        Dim TMPQc4 As Integer

        GBLDebugTrace.ZZEnt(SUB_NAME)
        ' Each slot's load is the sum of its SH and LH parts, and the four sums are compared in
        ' the order 9, 12, 14, 16.
        TMPqc = HUKA.qcSH9 + HUKA.qcLH9
        TMPTH = 1
        TMPQc2 = HUKA.qcSH12 + HUKA.qcLH12
        TMPQc3 = HUKA.qcSH14 + HUKA.qcLH14
        TMPQc4 = HUKA.qcSH16 + HUKA.qcLH16

        ' Strict comparisons keep the earliest slot on ties; for example, sums of 10, 30, 30 and
        ' 20 return 2 with MAXTH set to 30.
        If TMPqc < TMPQc2 Then
            TMPqc = TMPQc2
            TMPTH = 2
        End If
        If TMPqc < TMPQc3 Then
            TMPqc = TMPQc3
            TMPTH = 3
        End If
        If TMPqc < TMPQc4 Then
            TMPqc = TMPQc4
            TMPTH = 4
        End If
        ' The peak sum goes back through the ByRef MAXTH, while the return value is the slot
        ' number from 1 to 4.
        MAXTH = TMPqc
        giGetQcTH = TMPTH
        GBLDebugTrace.ZZExit(SUB_NAME)

    End Function

    Public Function giGetLHByHour(ByRef HUKA As typAcz.HUKAInfRec, ByRef hour As Short) As Integer
        Const SUB_NAME As String = "giGetLHByHour"
        Dim TMPLH As Integer = 0
        GBLDebugTrace.ZZEnt(SUB_NAME)

        ' Slot numbers match those of giGetQcTH, so passing its result here picks the LH part of
        ' the peak slot; any hour outside 1 to 4 leaves the result at 0.
        Select Case hour
            Case 1
                TMPLH = HUKA.qcLH9
            Case 2
                TMPLH = HUKA.qcLH12
            Case 3
                TMPLH = HUKA.qcLH14
            Case 4
                TMPLH = HUKA.qcLH16
        End Select
        giGetLHByHour = TMPLH
        GBLDebugTrace.ZZExit(SUB_NAME)

    End Function

End Module
