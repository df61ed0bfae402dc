' Fills the outdoor-air coil tab (DispTab4) and the reheat coil tab (DispTab5) of the controller
' form from a DCUInformRec, turning its capacities, temperatures and airflows into text for labels
' and text boxes. Most values are copied straight from the record. The wet-bulb figures for the
' exhaust and mixed air states are instead worked out here from AirCond through Aircd.CalxWB, and
' DispTab4 also recomputes the circulation airflow. Each routine holds FrmActivateFlag at 0 while
' it writes controls and sets it to 1 when done. Both finish by passing their own name and the
' record's KeisanKubun to gDisableDispByCalc.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Partial Friend Class frmMDCU
    Inherits System.Windows.Forms.Form
    '==================================================================================================
    '   デシデュアル用コントローラー画面データ表示
    '==================================================================================================
    '-------------------------------------------------
    '   部品宣言
    '-------------------------------------------------
    '-------------------------------------------------
    '   内部変数
    '-------------------------------------------------
    '-------------------------------------------------
    '   コントロール
    '-------------------------------------------------
    Public WithEvents txtPlancK4r As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Controls declared in this part of the class; the names ending in r and the DBi2/DBi3 and
    ''' WBi2/WBi3 labels are written by DispTab5, the reheat side.
    ''' </summary>
    Public WithEvents txtPlanReisuidtr As System.Windows.Forms.TextBox
    Public WithEvents lblPlanHcr As System.Windows.Forms.Label
    Public WithEvents lblPlanOAr As System.Windows.Forms.Label
    Public WithEvents lblPlanOnsuidtr As System.Windows.Forms.Label
    Public WithEvents txtPlanhK4r As System.Windows.Forms.TextBox
    Public WithEvents lblPlanDBi3 As System.Windows.Forms.Label
    Public WithEvents lblPlanWBi3 As System.Windows.Forms.Label
    Public WithEvents lblPlanDBi2 As System.Windows.Forms.Label
    Public WithEvents lblPlanWBi2 As System.Windows.Forms.Label
    '-------------------------------------------------
    '   Tab4/5画面表示
    '-------------------------------------------------
    Private Sub DispTab4(ByRef DCUIDATA As TypAcdcu.DCUInformRec)
        ' Wreturn builds each formula string piece by piece. Wdt is reused as scratch for every
        ' wet-bulb result and for the humidity difference, so each use overwrites the previous
        ' value.
        Dim Wreturn As String
        Dim Wdt, Ws As Single

        GBLDebugTrace.ZZEnt("DispTab4")

        ' Stays 0 until every control below has been written, and is set back to 1 only at the end
        ' of the routine.
        FrmActivateFlag = 0

        '外気冷房負荷
        txtPlanK4(0).Visible = True
        ' The label reads as a formula: the factor cK4o, times the cooling value Cco,
        ' approximately equal to Hco, with both values passed through W_to_kW. The same formatted
        ' factor goes into txtPlanK4(0), so the text box and the label show the same figure.
        Wreturn = "     ＝" & Strf_.strform(DCUIDATA.Capacity.cK4o, 4, 2)
        Wreturn = Wreturn & "×" & Strf_.strform(InputManSub.W_to_kW(DCUIDATA.Capacity.Cco), 7, 3)
        Wreturn = Wreturn & "≒" & Strf_.strform(InputManSub.W_to_kW(DCUIDATA.Capacity.Hco), 5, 1)
        lblPlanHc.Text = Wreturn
        txtPlanK4(0).Text = Strf_.strform(DCUIDATA.Capacity.cK4o, 4, 2)

        '外気加熱負荷
        Wreturn = "     ＝" & Strf_.strform(DCUIDATA.Capacity.hK4o, 4, 2)
        Wreturn = Wreturn & "×" & Strf_.strform(InputManSub.W_to_kW(DCUIDATA.Capacity.Cho), 7, 3)
        Wreturn = Wreturn & "≒" & Strf_.strform(InputManSub.W_to_kW(DCUIDATA.Capacity.Hho), 5, 1)
        lblPlanHh.Text = Wreturn
        txtPlanK4(1).Text = Strf_.strform(DCUIDATA.Capacity.hK4o, 4, 2)

        '外調風量
        lblPlanOA.Text = CStr(Strf_.Strf(DCUIDATA.Ventirate.OAtot, 6, 0))

        ' トランス付N・H冷暖房併用
        txtPlanReisuidt.Text = CStr(DCUIDATA.Capacity.dtwco)
        txtPlanReisuidt.Visible = True
        lblKeisan(15).Visible = True
        lblPlanOnsuidt.Text = Strf_.Strf(DCUIDATA.Capacity.dtwho, 4, 1)
        lblPlanWater.Text = Strf_.Strf(DCUIDATA.Capacity.Watero, 5, 0)

        '/*)外気冷房負荷(cD)
        lblPlanDBi(0).Text = Strf_.Strf(DCUIDATA.Capacity.tcDBo, 6, 1)
        lblPlanWBi(0).Text = Strf_.Strf(DCUIDATA.Capacity.tcWBo, 6, 1)

        '/*)外気加熱負荷(hD)
        lblPlanDBi(1).Text = Strf_.Strf(DCUIDATA.Capacity.thDBo, 6, 1)
        lblPlanWBi(1).Text = Strf_.Strf(DCUIDATA.Capacity.thWBo, 6, 1)

        '/*)排気冷房負荷(cR)
        lblPlanDBi6.Text = Strf_.Strf(AirCond(4, 1).t, 6, 1)
        ' The exhaust wet-bulb temperature is not read from the record. CalxWB derives it from the
        ' dry-bulb t and X of AirCond(4,1) and writes it into Wdt, which then goes through
        ' Round.AROUND with 10 before display; AirCond(4,2) below gives the heating case.
        Aircd.CalxWB(AirCond(4, 1).t, AirCond(4, 1).X, Wdt) : Wdt = Round.AROUND(Wdt, 10)
        lblPlanWBi6.Text = Strf_.Strf(Wdt, 6, 1)

        '/*)排気加熱負荷(hR)
        lblPlanDBi7.Text = Strf_.Strf(AirCond(4, 2).t, 6, 1)
        Aircd.CalxWB(AirCond(4, 2).t, AirCond(4, 2).X, Wdt) : Wdt = Round.AROUND(Wdt, 10)
        lblPlanWBi7.Text = Strf_.Strf(Wdt, 6, 1)

        ' 循環風量 Gs=1.2 QsOA(kg/h)
        Wreturn = "   ＝1.2×" & Strf_.strform(DCUIDATA.Ventirate.OAtot, 6, 0) & "×("
        Wreturn = Wreturn & Strf_.Strf(DCUIDATA.AirPicture.Airh(0).X, 6, 4)
        Wreturn = Wreturn & "－" & Strf_.Strf(DCUIDATA.AirPicture.Airh(1).X, 6, 4) & ")"
        lblSenGs(0).Text = Wreturn
        Wdt = DCUIDATA.AirPicture.Airh(0).X - DCUIDATA.AirPicture.Airh(1).X : Wdt = Round.AROUND(Wdt, 10000)
        Ws = 1.2 * DCUIDATA.Ventirate.OAtot * Wdt
        lblSenGs(1).Text = "   ＝ " & Strf_.strform(Ws, 7, 1)

        ' 換気熱量 Gs／Kashikou(W)
        lblSenGT.Text = Strf_.strform(DCUIDATA.Capacity.Gs, 7, 1) & "／" & Strf_.Strf(DCUIDATA.Ventirate.Kashikou, 4, 2) & "＝ " & Strf_.strform(DCUIDATA.Capacity.GT, 7, 1)

        ' GetCurrentMethod.Name yields "DispTab4", so renaming this routine changes the key that
        ' gDisableDispByCalc receives.
        gDisableDispByCalc(Me, System.Reflection.MethodBase.GetCurrentMethod.Name, DCUIDATA.Capacity.KeisanKubun, -1) '初期表示時はグレーアウトしない。1回目のボタンクリック後からグレーアウト
        FrmActivateFlag = 1
        GBLDebugTrace.ZZExit("DispTab4")

    End Sub
    ''' <summary>
    ''' Reheat counterpart of DispTab4 with the same structure: reheat cooling and heating formulas,
    ''' supply and outdoor airflow, water temperature differences, reheat dry-bulb and wet-bulb
    ''' temperatures, and mixed-air wet-bulb temperatures taken from AirCond row 3.
    ''' </summary>
    Private Sub DispTab5(ByRef DCUIDATA As TypAcdcu.DCUInformRec)
        Dim Wreturn As String
        Dim Wdt As Single

        GBLDebugTrace.ZZEnt("DispTab5")

        FrmActivateFlag = 0

        ' 再熱冷房負荷
        txtPlancK4r.Visible = True
        Wreturn = "     ＝" & Strf_.strform(DCUIDATA.Capacity.cK4r, 4, 2)
        Wreturn = Wreturn & "×" & Strf_.strform(InputManSub.W_to_kW(DCUIDATA.Capacity.Ccr), 7, 3)
        Wreturn = Wreturn & "≒" & Strf_.strform(InputManSub.W_to_kW(DCUIDATA.Capacity.Hcr), 5, 1)
        lblPlanHcr.Text = Wreturn
        txtPlancK4r.Text = Strf_.strform(DCUIDATA.Capacity.cK4r, 4, 2)

        ' 再熱加熱負荷
        txtPlanhK4r.Visible = True
        Wreturn = "     ＝" & Strf_.strform(DCUIDATA.Capacity.hK4r, 4, 2)
        Wreturn = Wreturn & "×" & Strf_.strform(InputManSub.W_to_kW(DCUIDATA.Capacity.Chr), 7, 3)
        Wreturn = Wreturn & "≒" & Strf_.strform(InputManSub.W_to_kW(DCUIDATA.Capacity.Hhr), 5, 1)
        lblPlanHhr.Text = Wreturn
        txtPlanhK4r.Text = Strf_.strform(DCUIDATA.Capacity.hK4r, 4, 2)

        ' 送風量
        lblPlanSA.Text = Strf_.Strf(DCUIDATA.Ventirate.Qs, 6, 0)

        ' 外調風量
        lblPlanOAr.Text = Strf_.Strf(DCUIDATA.Ventirate.OAtot, 6, 0)

        ' トランス付N・H冷暖房併用
        txtPlanReisuidtr.Text = CStr(DCUIDATA.Capacity.dtwcr)
        txtPlanReisuidtr.Visible = True
        lblPlanOnsuidtr.Text = Strf_.Strf(DCUIDATA.Capacity.dtwhr, 4, 1)
        lblPlanWaterr.Text = Strf_.Strf(DCUIDATA.Capacity.Waterr, 5, 0)
        '再熱冷房負荷(cR)
        lblPlanDBi2.Text = Strf_.Strf(DCUIDATA.Capacity.tcDBr, 6, 1)
        lblPlanWBi2.Text = Strf_.Strf(DCUIDATA.Capacity.tcWBr, 6, 1)

        '再熱加熱負荷(hR)
        lblPlanDBi3.Text = Strf_.Strf(DCUIDATA.Capacity.thDBr, 6, 1)
        lblPlanWBi3.Text = Strf_.Strf(DCUIDATA.Capacity.thWBr, 6, 1)

        '混合冷房負荷(cM)
        lblPlanDBi4.Text = Strf_.Strf(AirCond(3, 1).t, 6, 1)
        ' The mixed-air wet-bulb temperature is derived the same way as the exhaust case in
        ' DispTab4, but from AirCond(3,1) for cooling and AirCond(3,2) for heating.
        Aircd.CalxWB(AirCond(3, 1).t, AirCond(3, 1).X, Wdt) : Wdt = Round.AROUND(Wdt, 10)
        lblPlanWBi4.Text = Strf_.Strf(Wdt, 6, 1)

        '混合加熱負荷(hM)
        lblPlanDBi5.Text = Strf_.Strf(AirCond(3, 2).t, 6, 1)
        Aircd.CalxWB(AirCond(3, 2).t, AirCond(3, 2).X, Wdt) : Wdt = Round.AROUND(Wdt, 10)
        lblPlanWBi5.Text = Strf_.Strf(Wdt, 6, 1)
        ' The reflected name here is "DispTab5", which is what separates this tab from DispTab4
        ' when gDisableDispByCalc is called.
        gDisableDispByCalc(Me, System.Reflection.MethodBase.GetCurrentMethod.Name, DCUIDATA.Capacity.KeisanKubun, -1) '初期表示時はグレーアウトしない。1回目のボタンクリック後からグレーアウト

        FrmActivateFlag = 1
        GBLDebugTrace.ZZExit("DispTab5")

    End Sub
End Class
