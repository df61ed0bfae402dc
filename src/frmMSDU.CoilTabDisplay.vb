' Fills three calculation tabs of the form with formatted values from an SDU information record
' and from the AirCond state table. Each DispTab routine sets FrmActivateFlag to 0 before writing
' control text and back to 1 at the end. Just before restoring the flag, each passes its own
' method name and the record's KeisanKubun to gDisableDispByCalc. DispTab4 shows cooling and
' heating capacity formulas, DispTab5 shows reheat values against a load-sheet figure, and
' DispTab7 shows rotor ratios and a humidification quantity. Comparisons that come out greater are
' shown with a yellow background and red text.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class frmMSDU
        Inherits System.Windows.Forms.Form


#Region "Windows フォーム デザイナで必要です。"
    ''' <summary>
    ''' These controls are written by DispTab5: the r-suffixed ones hold the reheat flow, outside
    ''' air, temperature difference and formula, and the 2-suffixed labels hold state point (1,1).
    ''' </summary>
    Public WithEvents txtPlanReisuidtr As System.Windows.Forms.TextBox
    Public WithEvents lblPlanOAr As System.Windows.Forms.Label
    Public WithEvents txtPlanhK4r As System.Windows.Forms.TextBox
    Public WithEvents lblPlanDBi2 As System.Windows.Forms.Label
    Public WithEvents lblPlanWBi2 As System.Windows.Forms.Label
    Public WithEvents lblPlanHhr As System.Windows.Forms.Label
#End Region

#Region "表示"


		Private Sub DispTab4(ByRef SDUIDATA As TypAcsdu.SDUInformRec)
			Const PROC_NAME As String = "DispTab4"
			GBLDebugTrace.ZZEnt(PROC_NAME)

			Dim tmp As String
			Dim qk As Single
			Dim Hrk As Single

			' Nothing resets this flag on failure, so if any step below throws it stays 0.
			FrmActivateFlag = 0

			txtPlanK4(0).Visible = True

			tmp = "     ＝"
			' The label reads as a formula, "＝K4×q≒H", where q and H are converted from W to kW
			' before formatting.
			tmp = tmp & Strf_.strform(SDUIDATA.Capacity.cK4, 4, 2) '消費量　Q計算   2016.09.05 内部4桁質量流量
			tmp = tmp & "×" & Strf_.strform(W_to_kW(SDUIDATA.Capacity.qc), 7, 3) '2015.06.29 kW単位変換追加
			tmp = tmp & "≒" & Strf_.strform(W_to_kW(SDUIDATA.Capacity.Hc), 5, 1) '2015.06.29 kW単位変換追加
			lblPlanHc.Text = tmp

			' The text box repeats the same cK4 value shown in the formula above, so both stay
			' consistent.
			txtPlanK4(0).Text = Strf_.strform(SDUIDATA.Capacity.cK4, 4, 2) '消費量　Q計算   2016.09.05 内部4桁質量流量

			tmp = "     ＝"
			tmp = tmp & Strf_.strform(SDUIDATA.Capacity.hK4, 4, 2) '2016.09.05 内部4桁質量流量
			tmp = tmp & "×" & Strf_.strform(W_to_kW(SDUIDATA.Capacity.qh), 7, 3) '2015.06.29 kW単位変換追加
			tmp = tmp & "≒" & Strf_.strform(W_to_kW(SDUIDATA.Capacity.Hh), 5, 1) '2015.06.29 kW単位変換追加
			lblPlanHh.Text = tmp

			txtPlanK4(1).Text = Strf_.strform(SDUIDATA.Capacity.hK4, 4, 2) '消費量　Q計算   2016.09.05 内部4桁質量流量

			lblPlanOA.Text = Strf_.Strf(SDUIDATA.Ventirate.OAtot, 6, 0) '外気量[m3/h]

			' CStr applies no width or decimal formatting, unlike the Strf_ calls around it, so
			' the full Single value is shown.
			txtPlanReisuidt.Text = CStr(SDUIDATA.Capacity.dtwc) '冷水温度差	[℃]

			txtPlanReisuidt.Visible = True
			lblKeisan(15).Visible = True

			lblPlanOnsuidt.Text = Strf_.Strf(SDUIDATA.Capacity.dtwh, 4, 1)

			lblPlanWater.Text = Strf_.Strf(SDUIDATA.Capacity.Water, 5, 0) '人体発生水量 2017.01.05追加

			lblPlanDBi(0).Text = Strf_.Strf(SDUIDATA.Capacity.tcDB, 6, 1) '乾球温度
			lblPlanWBi(0).Text = Strf_.Strf(SDUIDATA.Capacity.tcWB, 6, 1) '湿球温度

			lblPlanDBi(1).Text = Strf_.Strf(SDUIDATA.Capacity.thDB, 6, 1) '乾球温度
			lblPlanWBi(1).Text = Strf_.Strf(SDUIDATA.Capacity.thWB, 6, 1) '湿球温度

			' The same steps run for column 1 and then column 2 of state point 3, filling the _6
			' and _7 labels respectively.
			With AirCond(3, 1)
				_lblPlanDBi_6.Text = Strf_.Strf(.t, 6, 1) '乾球温度

				CalxRH(.t, .x, qk)
				qk = Int(qk + 0.5)

				' Wet bulb is derived from dry bulb t and humidity ratio x, then rounded with
				' AROUND before being shown with one decimal.
				CalxWB(.t, .x, Hrk)
				Hrk = AROUND(Hrk, 10)
				_lblPlanWBi_6.Text = Strf_.Strf(Hrk, 6, 1) '湿球温度
			End With

			With AirCond(3, 2)
				_lblPlanDBi_7.Text = Strf_.Strf(.t, 6, 1) '乾球温度

				CalxRH(.t, .x, qk)
				qk = Int(qk + 0.5)

				CalxWB(.t, .x, Hrk)
				Hrk = AROUND(Hrk, 10)
				_lblPlanWBi_7.Text = Strf_.Strf(Hrk, 6, 1) '湿球温度
			End With

			'人体発生熱量Hb
			tmp = "   ＝1.2" & _
				  "×" & Strf_.strform(SDUIDATA.Ventirate.OAtot, 6, 0) & _
				  "×(" & Strf_.Strf(SDUIDATA.AirPicture.Airh(0).x, 6, 4) & "－" & Strf_.Strf(SDUIDATA.AirPicture.Airh(3).x, 6, 4) & ")"


			lblSenGs(0).Text = tmp '顕熱QsGの計算

			Dim Outp As Single
			' The difference is rounded with AROUND to match the four decimals shown in the
			' formula label. For example, OAtot 500 and a difference of 0.0035 give 1.2×500×0.0035
			' = 2.1.
			Outp = SDUIDATA.AirPicture.Airh(0).x - SDUIDATA.AirPicture.Airh(3).x
			Outp = AROUND(Outp, 10000) '2013.05.15 加湿を考慮した負荷処理熱量3

			qk = 1.2 * SDUIDATA.Ventirate.OAtot * Outp

			tmp = "   ＝ " & Strf_.strform(qk, 7, 1)
			lblSenGs(1).Text = tmp '顕熱QsGの計算

			tmp = ""
			' GT is read from the record, not computed here; this line only shows Gs divided by
			' Kashikou as text.
			tmp = tmp & Strf_.strform(SDUIDATA.Capacity.Gs, 7, 1) & "／" & Strf_.Strf(SDUIDATA.Ventirate.Kashikou, 4, 2)
			tmp = tmp & "＝ " & Strf_.strform(SDUIDATA.Capacity.GT, 7, 1)
			lblSenGT.Text = tmp '顕熱QsGT

			' The key passed here comes from reflection, so renaming this method changes what
			' gDisableDispByCalc receives.
			gDisableDispByCalc(Me, System.Reflection.MethodBase.GetCurrentMethod.Name, SDUIDATA.Capacity.KeisanKubun, -1)

			FrmActivateFlag = 1
			GBLDebugTrace.ZZExit(PROC_NAME)
		End Sub

		Private Sub DispTab5(ByRef SDUIDATA As TypAcsdu.SDUInformRec)
			Const PROC_NAME As String = "DispTab5"
			GBLDebugTrace.ZZEnt(PROC_NAME)

			Dim tmp As String
			Dim qkr As Single
			Dim Hrkr As Single
			Dim Hcrk As Single

			FrmActivateFlag = 0

			txtPlanhK4r.Visible = True
			tmp = "     ＝"
			tmp = tmp & Strf_.strform(SDUIDATA.Capacity.cK4r, 4, 2) '2016.09.05 内部4桁質量流量
			tmp = tmp & "×" & Strf_.strform(W_to_kW(SDUIDATA.Capacity.qcr), 7, 3) '2015.06.29 kW単位変換追加
			tmp = tmp & "≒" & Strf_.strform(W_to_kW(SDUIDATA.Capacity.Hcr), 5, 1) '2015.06.29 kW単位変換追加
			' The reheat formula uses cK4r, qcr and Hcr, in the same "＝K×q≒H" layout as DispTab4.
			lblPlanHhr.Text = tmp

			txtPlanhK4r.Text = Strf_.strform(SDUIDATA.Capacity.cK4r, 4, 2) '2016.09.05 内部4桁質量流量

			lblPlanOAr.Text = Strf_.Strf(SDUIDATA.Ventirate.OAtot, 6, 0) '外気量[m3/h]

			txtPlanReisuidtr.Text = CStr(SDUIDATA.Capacity.dtwhr) '再熱水温度差	[℃]

			txtPlanReisuidtr.Visible = True

			lblPlanWaterr.Text = Strf_.Strf(SDUIDATA.Capacity.Waterr, 5, 0) '人体発生水量 2017.01.05追加

			With AirCond(1, 1)
				lblPlanDBi2.Text = Strf_.Strf(.t, 6, 1) '乾球温度

				CalxRH(.t, .x, qkr)
				qkr = Int(qkr + 0.5)

				CalxWB(.t, .x, Hrkr)
				Hrkr = AROUND(Hrkr, 10)
				lblPlanWBi2.Text = Strf_.Strf(Hrkr, 6, 1) '湿球温度
			End With

			With AirCond(6, 1)
				lblPlanDBi4.Text = Strf_.Strf(.t, 6, 1) '乾球温度

				CalxRH(.t, .x, qkr)
				qkr = Int(qkr + 0.5)

				CalxWB(.t, .x, Hrkr)
				Hrkr = AROUND(Hrkr, 10)
				lblPlanWBi4.Text = Strf_.Strf(Hrkr, 6, 1) '湿球温度
			End With

			'負荷計算書の値
			LblNetsuryo.Text = Strf_.strform(SDUIDATA.Capacity.RegHR, 5, 0)
			' The second label mirrors the first, so both show the load-sheet heat value.
			LblNetsuryo2.Text = LblNetsuryo.Text
			txtQra.Text = Strf_.strform(SDUIDATA.Ventirate.QRA, 6, 0)
			TxtOutOndo.Text = Strf_.strform(SDUIDATA.Ventirate.t6cDB, 5, 1)

			With SDUDATA.Capacity
				' This is computed from SDUDATA.Capacity, while the comparison below uses the
				' argument's RegHR.
				Hcrk = DROUND(DROUND(.qcr, 1) * DROUND(.cK4r, 100), 1)
			End With
			LblHcr.Text = CStr(Hcrk)
			' For example, Hcrk 5 against RegHR 4 shows "＞" highlighted. If Hcrk is NaN, neither
			' branch runs and the label keeps its previous text and colors.
			If Hcrk <= SDUIDATA.Capacity.RegHR Then
				LblInequality2.Text = "≦"
				LblInequality2.BackColor = System.Drawing.SystemColors.Control
				LblInequality2.ForeColor = System.Drawing.SystemColors.ControlText
			ElseIf Hcrk > SDUIDATA.Capacity.RegHR Then
				LblInequality2.Text = "＞"
				LblInequality2.BackColor = System.Drawing.Color.Yellow
				LblInequality2.ForeColor = System.Drawing.Color.Red
			End If

			gDisableDispByCalc(Me, System.Reflection.MethodBase.GetCurrentMethod.Name, SDUIDATA.Capacity.KeisanKubun, -1)

			FrmActivateFlag = 1
			GBLDebugTrace.ZZExit(PROC_NAME)
		End Sub

		Private Sub DispTab7(ByRef SDUIDATA As TypAcsdu.SDUInformRec)
			Const PROC_NAME As String = "DispTab7"
			GBLDebugTrace.ZZEnt(PROC_NAME)

			Dim Sennetsuritsu As Single
			Dim Shitsunetsuritsu As Single
			Dim k5 As Single
			Dim k4 As Single
			Dim Shitsunetsuryo As Single

			Dim HRk5 As Single
			Dim HRk4 As Single
			Dim HRLG As Single

			Dim HR4 As Single
			Dim HR5 As Single
			Dim HR3 As Single

			FrmActivateFlag = 0

			' These column 1 values of HR3 and HR5 are replaced by column 2 values before the
			' humidification formula uses them.
			HR3 = AirCond(3, 1).x
			HR4 = AirCond(4, 1).x
			HR5 = AirCond(5, 1).x

			Sennetsuritsu = SDUIDATA.Ventirate.hatsugenC
			LblHatsugenritsu.Text = Strf_.strform(Sennetsuritsu, 3, 0)
			' hatsugenC is a percentage: 80 is shown as 80 and as the factor 0.80.
			LblHatsugen.Text = Strf_.strform(Sennetsuritsu / 100, 4, 2)

			k4 = SDUIDATA.Capacity.cK4DRotor
			k5 = SDUIDATA.Capacity.cK5DRotor

			Shitsunetsuritsu = SDUDATA.Capacity.KoritsuSLN

			LblSennetsuC1.Text = Strf_.strform(Shitsunetsuritsu, 4, 0)

			' This copies the text box contents rather than a record value.
			LblSennetsuC.Text = TxtSennetsuC.Text

			LblK4C.Text = Strf_.strform(k4, 4, 2)
			LblK5C.Text = Strf_.strform(k5, 4, 2)

			' Greater values get the yellow and red highlight, as in DispTab5.
			If Shitsunetsuritsu <= SDUIDATA.Capacity.KoritsuSL Then
				LblInequality.Text = "≦"
				LblInequality.BackColor = System.Drawing.SystemColors.Control
				LblInequality.ForeColor = System.Drawing.SystemColors.ControlText
			Else
				LblInequality.Text = "＞"
				LblInequality.BackColor = System.Drawing.Color.Yellow
				LblInequality.ForeColor = System.Drawing.Color.Red
			End If

			' KoritsuWL is a percentage, so 50 becomes 0.5.
			HRLG = SDUIDATA.Capacity.KoritsuWL / 100

			HRk4 = SDUIDATA.Capacity.hK4DRotor
			HRk5 = SDUIDATA.Capacity.hK5DRotor

			LblK4H.Text = Strf_.strform(HRk4, 4, 2)
			LblK5H.Text = Strf_.strform(HRk5, 4, 2)

			HR3 = AirCond(3, 2).x
			HR5 = AirCond(5, 2).x

			' For example, HR5 0.0100, HR3 0.0080, HRLG 0.5, HRk5 1.2 and HRk4 0.8 give
			' 0.002×0.5×1.2/0.8 = 0.0015. An HRk4 of zero yields Infinity or NaN in Single
			' arithmetic rather than an exception.
			Shitsunetsuryo = (HR5 - HR3) * HRLG * HRk5 / HRk4

			LblKashitsu.Text = Strf_.strform(Shitsunetsuryo, 6, 4)

			LblX5.Text = Strf_.strform(HR5, 6, 4)
			LblX3.Text = Strf_.strform(HR3, 6, 4)
			LblSennetsuH.Text = Strf_.strform(HRLG, 5, 2)

			gDisableDispByCalc(Me, System.Reflection.MethodBase.GetCurrentMethod.Name, SDUIDATA.Capacity.KeisanKubun, -1)

			FrmActivateFlag = 1
			GBLDebugTrace.ZZExit(PROC_NAME)
		End Sub

#End Region

	End Class
