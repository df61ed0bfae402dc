' Copies one air-conditioning unit record into the plan tab's labels, text boxes and combo boxes,
' and two variants exist: DispTab4 for a plain unit record, and DispTab4C, which also takes
' selection data and stores its kW pair in the motor text box's Tag. Both follow the same
' sequence: FrmActivateFlag is set to 0 before any control is touched, and it is set back to 1
' only after gDisableDispByCalc has run. When the unit kind is AHU, the cooling controls are
' hidden and the heating controls are still filled.
Option Strict Off
Option Explicit On

Imports System.Reflection
Imports VB = Microsoft.VisualBasic
Imports ace_R3.MACUTEMPALL
Imports ace_R3.AceScrbk

Partial Friend Class frmMACU
    Inherits System.Windows.Forms.Form

#Region "Modul変数"
#End Region

#Region "初期処理(機能) (DispTab4)"
    ''' <summary>
    ''' Only reads ACUIDATA. For an AHU unit, the controls it hides keep whatever text or selection
    ''' they held before.
    ''' </summary>
    Private Sub DispTab4(ByRef ACUIDATA As typAcu.ACUInformRec)
        GBLDebugTrace.ZZEnt("DispTab4")
        Dim wstr As String
        Dim cnt As Short
        FrmActivateFlag = 0

        If ACUIDATA.Syurui <> typAcu.Syuruis.AHU Then
            txtPlanK4(0).Visible = True
            ' Builds the cooling formula line in the form "＝cK4×cc≒Hc", where cc and Hc pass
            ' through W_to_kW before formatting.
            wstr = "     ＝" & strform(ACUIDATA.Capacity.cK4, 4, 2) & "×" & strform(CDbl(W_to_kW(ACUIDATA.Capacity.cc)), 7, 3) & "≒" & strform(CDbl(W_to_kW(ACUIDATA.Capacity.Hc)), 5, 1)
        Else
            txtPlanK4(0).Visible = False
            wstr = ""
        End If
        lblPlanHc.Text = wstr
        ' txtPlanK4(0) gets its text even when it was hidden above, so its value is current if it
        ' is shown again.
        wstr = strform(ACUIDATA.Capacity.cK4, 4, 2)
        txtPlanK4(0).Text = wstr

        ' The heating formula is built for every unit kind, AHU included.
        wstr = "     ＝" & strform(ACUIDATA.Capacity.hK4, 4, 2) & "×" & strform(CDbl(W_to_kW(ACUIDATA.Capacity.ch)), 7, 3) & "≒" & strform(CDbl(W_to_kW(ACUIDATA.Capacity.hh)), 5, 1)
        lblPlanHh.Text = wstr
        txtPlanK4(1).Text = strform(ACUIDATA.Capacity.hK4, 4, 2)

        lblPlanSA.Text = Strf(ACUIDATA.Ventirate.Qs, 6, 0)
        ' Outdoor air is displayed as the sum of OAtot and OArev, not either one alone.
        lblPlanOA.Text = Strf(ACUIDATA.Ventirate.OAtot + ACUIDATA.Ventirate.OArev, 6, 0)
        ' CInt rounds half to even, so a static pressure of 2.5 shows as 2 and 3.5 shows as 4.
        txtPlanSeiatsu.Text = CStr(CInt(ACUIDATA.Capacity.Seiatsu))

        If ACUIDATA.Syurui <> typAcu.Syuruis.AHU Then
            ' Selects each item in turn and stops at the first whose numeric text equals tcw. For
            ' example, items 5, 7 and 9 with tcw 7 leave index 1 selected. With no match, the last
            ' item stays selected. An empty list selects nothing, and non-numeric item text makes
            ' CSng throw.
            For cnt = 0 To cboPlanInOndo(0).Items.Count - 1
                cboPlanInOndo(0).SelectedIndex = cnt
                If CSng(cboPlanInOndo(0).Text) = ACUIDATA.Capacity.tcw Then Exit For
            Next

            cboPlanInOndo(0).Visible = True
            lblKeisan(9).Visible = True
        Else
            cboPlanInOndo(0).Visible = False
            lblKeisan(9).Visible = False
        End If

        ' The heating inlet combo is searched for every unit kind, using the same
        ' stop-or-fall-through-to-last rule.
        For cnt = 0 To cboPlanInOndo(1).Items.Count - 1
            cboPlanInOndo(1).SelectedIndex = cnt
            If CSng(cboPlanInOndo(1).Text) = ACUIDATA.Capacity.tww Then Exit For
        Next

        If ACUIDATA.Syurui <> typAcu.Syuruis.AHU Then '変換機能(ACU→ACUS)
            ' With Option Strict Off, the number dtwc is converted implicitly to text, so it is
            ' not padded the way the Strf and strform values are.
            txtPlanReisuidt.Text = ACUIDATA.Capacity.dtwc
            txtPlanReisuidt.Visible = True
            lblKeisan(15).Visible = True
        Else
            txtPlanReisuidt.Visible = False
            lblKeisan(15).Visible = False
        End If

        ' When this is true, the heating water ΔT is a read-only label with one decimal. When it
        ' is false (AHU, or KeisanKubun 3), it is an editable text box with no decimals and Trim
        ' applied.
        If ACUIDATA.Syurui <> typAcu.Syuruis.AHU And ACUIDATA.Capacity.KeisanKubun <> 3 Then
            wstr = Strf(ACUIDATA.Capacity.dtwh, 4, 1)
            lblPlanOnsuidt.Visible = True
            lblPlanOnsuidt.Text = wstr
            txtPlanOnsuidt.Visible = False
        Else
            wstr = Strf(ACUIDATA.Capacity.dtwh, 4, 0)
            txtPlanOnsuidt.Visible = True
            txtPlanOnsuidt.Text = Trim(wstr)
            lblPlanOnsuidt.Visible = False
        End If
        lblPlanWater.Text = Strf(ACUIDATA.Machine.Water, 5, 0)
        ' The same formatted loss feeds both the label and the text box, and the text box copy is
        ' trimmed.
        wstr = strform(ACUIDATA.Machine.Loss, 4, 1)
        lblPlanSonsitsu.Text = wstr
        txtPlanSonsitsu.Text = Trim(wstr)
        ' Cooling inlet dry-bulb and wet-bulb are written only for non-AHU units, while the
        ' heating pair below is always written.
        If ACUIDATA.Syurui <> typAcu.Syuruis.AHU Then
            lblPlanDBi(0).Text = Strf(ACUIDATA.Capacity.tcDB, 6, 1)
            lblPlanWBi(0).Text = Strf(ACUIDATA.Capacity.tcWB, 6, 1)
        End If
        lblPlanDBi(1).Text = Strf(ACUIDATA.Capacity.thDB, 6, 1)
        lblPlanWBi(1).Text = Strf(ACUIDATA.Capacity.thWB, 6, 1)

        lblPlanKataban.Text = ACUIDATA.Machine.Kataban
        ' Same search pattern, but each item is compared as a Short against CoilRow.
        For cnt = 0 To cboPlanCoil.Items.Count - 1
            cboPlanCoil.SelectedIndex = cnt
            If CShort(cboPlanCoil.Text) = ACUIDATA.Machine.CoilRow Then Exit For
        Next
        txtPlanMotor.Text = strform(ACUIDATA.Machine.motor, 5, 2)
        lblPlanMotor.Text = strform(ACUIDATA.Machine.motor, 5, 2)
        lblPlanTosyutsu.Text = strform(ACUIDATA.Machine.Douatsu, 4, 0)
        txtPlanTosyutsu.Text = strform(ACUIDATA.Machine.Douatsu, 4, 0)

        ' Runs last so it acts on fully populated controls. The current method's name lets it tell
        ' DispTab4 from DispTab4C.
        gDisableDispByCalc(Me, MethodInfo.GetCurrentMethod.Name,
                           ACUIDATA.Capacity.KeisanKubun, ACUIDATA.Syurui)

        FrmActivateFlag = 1
        GBLDebugTrace.ZZExit("DispTab4")

    End Sub
#End Region

#Region "初期処理(機能) (DispTab4C)"
    ''' <summary>
    ''' Mirrors DispTab4, with some differences: static pressure goes through strform instead of
    ''' CInt, loss goes through Strf, the coil combo is left untouched, and the motor Tag is set
    ''' from ACCD.kW.
    ''' </summary>
    Private Sub DispTab4C(ByRef ACCIDATA As typAcu.ACUInformRec, ByRef ACCD As typAccs.ACCSelectDataRec)
        GBLDebugTrace.ZZEnt("DispTab4C")
        Dim wstr As String
        Dim cnt As Short
        FrmActivateFlag = 0

        If ACCIDATA.Syurui <> typAcu.Syuruis.AHU Then
            txtPlanK4(0).Visible = True
            wstr = "     ＝" & strform(ACCIDATA.Capacity.cK4, 4, 2) & "×" & strform(CDbl(W_to_kW(ACCIDATA.Capacity.cc)), 7, 3) & "≒" & strform(CDbl(W_to_kW(ACCIDATA.Capacity.Hc)), 5, 1)
        Else
            txtPlanK4(0).Visible = False
            wstr = ""
        End If
        lblPlanHc.Text = wstr
        wstr = strform(ACCIDATA.Capacity.cK4, 4, 2)
        txtPlanK4(0).Text = wstr

        wstr = "     ＝" & strform(ACCIDATA.Capacity.hK4, 4, 2) & "×" & strform(CDbl(W_to_kW(ACCIDATA.Capacity.ch)), 7, 3) & "≒" & strform(CDbl(W_to_kW(ACCIDATA.Capacity.hh)), 5, 1)
        lblPlanHh.Text = wstr
        txtPlanK4(1).Text = strform(ACCIDATA.Capacity.hK4, 4, 2)

        lblPlanSA.Text = Strf(ACCIDATA.Ventirate.Qs, 6, 0)
        lblPlanOA.Text = Strf(ACCIDATA.Ventirate.OAtot + ACCIDATA.Ventirate.OArev, 6, 0)
        txtPlanSeiatsu.Text = strform(ACCIDATA.Capacity.Seiatsu, 4, 0)

        If ACCIDATA.Syurui <> typAcu.Syuruis.AHU Then
            For cnt = 0 To cboPlanInOndo(0).Items.Count - 1
                cboPlanInOndo(0).SelectedIndex = cnt
                If CSng(cboPlanInOndo(0).Text) = ACCIDATA.Capacity.tcw Then Exit For
            Next

            cboPlanInOndo(0).Visible = True
            lblKeisan(9).Visible = True
        Else
            cboPlanInOndo(0).Visible = False
            lblKeisan(9).Visible = False
        End If

        For cnt = 0 To cboPlanInOndo(1).Items.Count - 1
            cboPlanInOndo(1).SelectedIndex = cnt
            If CSng(cboPlanInOndo(1).Text) = ACCIDATA.Capacity.tww Then Exit For
        Next

        If ACCIDATA.Syurui <> typAcu.Syuruis.AHU Then '変換機能(ACU→ACUS)
            txtPlanReisuidt.Text = ACCIDATA.Capacity.dtwc
            txtPlanReisuidt.Visible = True
            lblKeisan(15).Visible = True
        Else
            txtPlanReisuidt.Visible = False
            lblKeisan(15).Visible = False
        End If

        If ACCIDATA.Syurui <> typAcu.Syuruis.AHU And ACCIDATA.Capacity.KeisanKubun <> 3 Then
            wstr = Strf(ACCIDATA.Capacity.dtwh, 4, 1)
            lblPlanOnsuidt.Visible = True
            lblPlanOnsuidt.Text = wstr
            txtPlanOnsuidt.Visible = False
        Else
            wstr = Strf(ACCIDATA.Capacity.dtwh, 4, 0)
            txtPlanOnsuidt.Visible = True
            txtPlanOnsuidt.Text = Trim(wstr)
            lblPlanOnsuidt.Visible = False
        End If
        lblPlanWater.Text = Strf(ACCIDATA.Machine.Water, 5, 0)
        ' Uses Strf here, where DispTab4 uses strform for the same field.
        wstr = Strf(ACCIDATA.Machine.Loss, 4, 1)
        lblPlanSonsitsu.Text = wstr
        txtPlanSonsitsu.Text = Trim(wstr)
        If ACCIDATA.Syurui <> typAcu.Syuruis.AHU Then
            lblPlanDBi(0).Text = Strf(ACCIDATA.Capacity.tcDB, 6, 1)
            lblPlanWBi(0).Text = Strf(ACCIDATA.Capacity.tcWB, 6, 1)
        End If
        lblPlanDBi(1).Text = Strf(ACCIDATA.Capacity.thDB, 6, 1)
        lblPlanWBi(1).Text = Strf(ACCIDATA.Capacity.thWB, 6, 1)

        ' cboPlanCoil is not updated in this path, so it keeps its previous selection.
        lblPlanKataban.Text = ACCIDATA.Machine.Kataban
        lblPlanTosyutsu.Text = strform(ACCIDATA.Machine.Douatsu, 4, 0)
        txtPlanTosyutsu.Text = strform(ACCIDATA.Machine.Douatsu, 4, 0)


        ' The Tag holds "5,2," followed by the two kW values as converted by &. For example,
        ' kW(0)=0.4 and kW(1)=3.7 give "5,2,0.4,3.7". It is assigned before the motor text.
        txtPlanMotor.Tag = "5,2," & ACCD.kW(0) & "," & ACCD.kW(1)
        txtPlanMotor.Text = strform(ACCIDATA.Machine.motor, 5, 2)
        lblPlanMotor.Text = strform(ACCIDATA.Machine.motor, 5, 2)

        gDisableDispByCalc(Me, MethodInfo.GetCurrentMethod.Name,
                           ACCIDATA.Capacity.KeisanKubun, ACCIDATA.Syurui)

        ' Set only after every control and gDisableDispByCalc have finished.
        FrmActivateFlag = 1
        GBLDebugTrace.ZZExit("DispTab4C")

    End Sub
#End Region

End Class
