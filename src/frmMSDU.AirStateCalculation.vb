' Computes air states for an air-handling unit's cooling and heating charts and shows them in
' spreadsheet tables. CalAirCond fills AirCond(point, season) with dry bulb t, absolute humidity X
' and enthalpy h for each numbered point. It takes room, outdoor and unit settings as inputs and
' writes several derived values back into the SDU record. Later heating points build on cooling
' points 2 and 3 and on earlier heating points, so the order of its blocks matters. DispTab1
' formats points 1 to 6 of one season as tab-separated rows into this form's grids or frmMSenzu's,
' with form activation and MDI blocked while it draws. AIRMIX_DCU and AddHuka are separate helpers
' for splitting a mixed air stream and summing zone loads.
Option Strict Off
Option Explicit On

Imports System.Math

Imports ACE_R3.Gbl_RD_PipeSystem

Partial Friend Class frmMSDU
	Inherits System.Windows.Forms.Form
	
	' この画面の名前定数
	
	'====================================================================
	' SDU専用空調チャート
	'====================================================================
	
    Public Sub DispTab1(ByRef frm As Object, ByRef AirCond(,) As typAcu.AirState, ByRef AcuForm() As Short, ByRef Index As Short) '　1:冷房時チャート　　2:暖房時チャート
        ' Index picks the season (gACOOLTIME or gAHEATTIME) and so which grid is filled. The grid
        ' belongs to this form when frm is named THIS_FORM_NAME and to frmMSenzu otherwise. frm is
        ' ByRef, so in the first case the caller's reference is replaced with Me.
        Const ThisMethodName As String = "DispTab1"

        Dim CG(10) As Short
        Dim Cg_ As Short
        Dim DT As Short
        Dim RH As Single
        Dim WB As Single

        Dim wD_ As Short

        Dim wD As String

        Dim Kg(10) As String

        Dim WT As Short, nofT2 As Boolean
        Dim sp1ht As Integer, sp1l As Integer, sp1t As Integer, sp1w As Integer

        Const th As Integer = 17

        Const KA1X As Integer = 3
        Const RAX As Integer = 5


        GBLDebugTrace.ZZEnt(ThisMethodName)


        FrmActivateFlag = gDISABLE

        ' MDIを禁止にする
        frmACE.MDIEnabled = False

        If frm.Name = THIS_FORM_NAME Then
            frm = Me
        End If


        'ACM用データ設定（室内状態）
        For Cg_ = 1 To 10
            ' CG is the identity map, so display row DT shows AirCond point DT. Kg holds
            ' row-header labels: consecutive characters starting at ①, each followed by a
            ' full-width space, so point 3 is labelled ③.
            CG(Cg_) = Cg_
            Kg(Cg_) = Chr(Asc("①") + Cg_ - 1) & "　"
        Next

        ' Both branches give six rows, so points 7 to 10 are never displayed, including point 10
        ' computed in CalAirCond.
        If Index = gACOOLTIME Then
            WT = 6
        Else
            WT = 6
        End If

        ' スプレッドシート更新中断
        Select Case Index
            ' Layout is suspended on the target spread so that row-count, text and bounds changes
            ' take effect together when ResumeLayout runs near the end.
            Case gACOOLTIME
                If frm.name = THIS_FORM_NAME Then
                    spdAirCond_0.SuspendLayout()
                Else
                    frmMSenzu.spdAirCond_0.SuspendLayout()
                End If
            Case gAHEATTIME
                If frm.name = THIS_FORM_NAME Then
                    spdAirCond_1.SuspendLayout()
                Else
                    frmMSenzu.spdAirCond_1.SuspendLayout()
                End If
        End Select

        ' 行数設定，行の高さ設定
        Select Case Index
            ' The row count is reset only when it differs from WT. On frmMSenzu the row heights
            ' are also set at that point, at 17 multiplied by GBL_DPIFactorY.
            Case gACOOLTIME
                If frm.name = THIS_FORM_NAME Then
                    If spdAirCond_0_Sheet1.RowCount <> WT Then
                        spdAirCond_0_Sheet1.RowCount = WT
                    End If
                Else
                    If frmMSenzu.spdAirCond_0_Sheet1.RowCount <> WT Then
                        frmMSenzu.spdAirCond_0_Sheet1.RowCount = WT
                        frmMSenzu.spdAirCond_0_Sheet1.SetMultipleRowHeights(0, WT, th * GBL_DPIFactorY)
                    End If
                End If
            Case gAHEATTIME
                If frm.name = THIS_FORM_NAME Then
                    If spdAirCond_1_Sheet1.RowCount <> WT Then
                        spdAirCond_1_Sheet1.RowCount = WT

                    End If
                Else
                    If frmMSenzu.spdAirCond_1_Sheet1.RowCount <> WT Then
                        frmMSenzu.spdAirCond_1_Sheet1.RowCount = WT
                        frmMSenzu.spdAirCond_1_Sheet1.SetMultipleRowHeights(0, WT, th * GBL_DPIFactorY)
                    End If
                End If
                spdAirCond_1_Sheet1.Rows(WT - 1).StyleName = spdAirCond_1_Sheet1.Rows(0).StyleName
        End Select

        ' Every cell on both of this form's grids is locked, whichever grid was filled, so the
        ' user cannot edit the chart.
        For wD_ = 0 To spdAirCond_0_Sheet1.ColumnCount - 1
            For Cg_ = 0 To spdAirCond_0_Sheet1.RowCount - 1
                spdAirCond_0_Sheet1.Cells(Cg_, wD_).Locked = True
            Next
        Next

        For wD_ = 0 To spdAirCond_1_Sheet1.ColumnCount - 1
            For Cg_ = 0 To spdAirCond_1_Sheet1.RowCount - 1
                spdAirCond_1_Sheet1.Cells(Cg_, wD_).Locked = True
            Next
        Next
        ' --------------------------------------------------------------------------
        ' 構造確認
        ' --------------------------------------------------------------------------
        For DT = 1 To WT

            wD_ = CG(DT)

            ' nofT2 applies only to the outdoor row (point 2) when Index is 1 and the outdoor
            ' input flag for plan condition Maxqn - 1 is 0. In that case RH is taken from the
            ' plan's soRH through Strf_.strform instead of being derived from t and X.
            nofT2 = False
            If wD_ = 2 And Index = 1 Then
                If Gbl_Mech_PlanCondMan.soInpFlg(Maxqn - 1) = 0 Then    '入力無し場合OA → SA
                    nofT2 = True
                End If
            End If
            If nofT2 Then
                RH = Strf_.strform(Gbl_Mech_PlanCondMan.soRH(Maxqn - 1), 3, 0)

            Else

                ' Otherwise RH is derived from t and X. Room and outdoor rows are rounded half-up
                ' to whole numbers, so 54.5 becomes Int(55.0) = 55. When Index is 1, point 3 shows
                ' the set value rh3c. When Index is 2, point 5 shows the room heating RH (point 1,
                ' season 2) instead of its own.
                Call CalxRH(AirCond(wD_, Index).t, AirCond(wD_, Index).X, RH)
                If wD_ <= 2 Then    ' 室内･外気
                    RH = Int(RH + 0.5)
                Else
                    If Index = 1 And wD_ = KA1X Then
                        RH = SDUDATA.Ventirate.rh3c
                    ElseIf Index = 2 And wD_ = RAX Then
                        Call CalxRH(AirCond(1, 2).t, AirCond(1, 2).X, RH)
                        RH = Int(RH + 0.5)
                    End If
                End If
            End If

            ' Wet bulb is computed for every row, including a nofT2 row, and then rounded by
            ' Round.AROUND with factor 10.
            Call CalxWB(AirCond(wD_, Index).t, AirCond(wD_, Index).X, WB)
            WB = Round.AROUND(WB, 10)


            'ACM用データの代入
            wD = TI(wD_, Index) & vbTab
            ' The row text holds six tab-separated fields in column order: TI(wD_, Index), dry
            ' bulb, RH, enthalpy, X and wet bulb. setSPDClip pastes these across six columns of
            ' row DT - 1.
            wD = wD & Trim(Strf_.Strf(AirCond(wD_, Index).t, 5, 1)) & vbTab

            wD = wD & Strf_.Strf(RH, 5, 1) & vbTab
            wD = wD & Strf_.Strf(AirCond(wD_, Index).h, 5, 1) & vbTab
            wD = wD & Strf_.Strf(AirCond(wD_, Index).X, 6, 4) & vbTab
            wD = wD & Strf_.Strf(WB, 5, 1)

            Select Case Index
                Case gACOOLTIME

                    If frm.name = THIS_FORM_NAME Then
                        ' The row-header cell is first set to a blank and then given the label
                        ' Kg(wD_).
                        setSPDClipRowH(spdAirCond_0_Sheet1, DT - 1, 0, 1, 1, " ")
                        setSPDClip(spdAirCond_0_Sheet1, DT - 1, 0, 1, 6, wD)

                        spdAirCond_0_Sheet1.RowHeader.Cells(DT - 1, 0).Text = Kg(wD_)
                    Else
                        setSPDClipRowH(frmMSenzu.spdAirCond_0_Sheet1, DT - 1, 0, 1, 1, " ")
                        setSPDClip(frmMSenzu.spdAirCond_0_Sheet1, DT - 1, 0, 1, 6, wD)

                        frmMSenzu.spdAirCond_0_Sheet1.RowHeader.Cells(DT - 1, 0).Text = Kg(wD_)
                    End If

                Case gAHEATTIME
                    If frm.name = THIS_FORM_NAME Then
                        setSPDClipRowH(spdAirCond_1_Sheet1, DT - 1, 0, 1, 1, " ")
                        setSPDClip(spdAirCond_1_Sheet1, DT - 1, 0, 1, 6, wD)

                        spdAirCond_1_Sheet1.RowHeader.Cells(DT - 1, 0).Text = Kg(wD_)
                    Else
                        setSPDClipRowH(frmMSenzu.spdAirCond_1_Sheet1, DT - 1, 0, 1, 1, " ")
                        setSPDClip(frmMSenzu.spdAirCond_1_Sheet1, DT - 1, 0, 1, 6, wD)

                        frmMSenzu.spdAirCond_1_Sheet1.RowHeader.Cells(DT - 1, 0).Text = Kg(wD_)
                    End If
            End Select
        Next

        ' The grid is resized to fit its rows: header height + first-row height × WT + 2. A header
        ' of 20 and rows of 17 give 20 + 102 + 2 = 124. Left, top and width are kept.
        If WT > 0 Then
            Select Case Index
                Case gACOOLTIME
                    If frm.name = THIS_FORM_NAME Then
                        sp1l = Me.spdAirCond_0.Left
                        sp1t = Me.spdAirCond_0.Top
                        sp1w = Me.spdAirCond_0.Width
                        sp1ht = Me.spdAirCond_0_Sheet1.ColumnHeader.Rows(0).Height + Me.spdAirCond_0_Sheet1.Rows(0).Height * (WT)
                        Me.spdAirCond_0.SetBounds(sp1l, sp1t, sp1w, sp1ht + 2)
                    Else
                        sp1l = frmMSenzu.spdAirCond_0.Left
                        sp1t = frmMSenzu.spdAirCond_0.Top
                        sp1w = frmMSenzu.spdAirCond_0.Width
                        sp1ht = frmMSenzu.spdAirCond_0_Sheet1.ColumnHeader.Rows(0).Height + frmMSenzu.spdAirCond_0_Sheet1.Rows(0).Height * (WT)
                        frmMSenzu.spdAirCond_0.SetBounds(sp1l, sp1t, sp1w, sp1ht + 2)
                    End If
                Case gAHEATTIME
                    If frm.name = THIS_FORM_NAME Then
                        sp1l = Me.spdAirCond_1.Left
                        sp1t = Me.spdAirCond_1.Top
                        sp1w = Me.spdAirCond_1.Width
                        sp1ht = Me.spdAirCond_1_Sheet1.ColumnHeader.Rows(0).Height + Me.spdAirCond_1_Sheet1.Rows(0).Height * (WT)
                        Me.spdAirCond_1.SetBounds(sp1l, sp1t, sp1w, sp1ht + 2)
                    Else
                        sp1l = frmMSenzu.spdAirCond_1.Left
                        sp1t = frmMSenzu.spdAirCond_1.Top
                        sp1w = frmMSenzu.spdAirCond_1.Width
                        sp1ht = frmMSenzu.spdAirCond_1_Sheet1.ColumnHeader.Rows(0).Height + frmMSenzu.spdAirCond_1_Sheet1.Rows(0).Height * (WT)
                        frmMSenzu.spdAirCond_1.SetBounds(sp1l, sp1t, sp1w, sp1ht + 2)
                    End If
            End Select
        End If


        ' Enable the fpspread resources.
        Select Case Index
            Case gACOOLTIME
                If frm.name = THIS_FORM_NAME Then
                    spdAirCond_0.ResumeLayout()
                Else
                    frmMSenzu.spdAirCond_0.ResumeLayout()
                End If
            Case gAHEATTIME
                If frm.name = THIS_FORM_NAME Then
                    spdAirCond_1.ResumeLayout()
                Else
                    frmMSenzu.spdAirCond_1.ResumeLayout()
                End If
        End Select

        ' Restores form activation and MDI, which were blocked at entry.
        FrmActivateFlag = gENABLE

        ' MDIの禁止を解除する
        frmACE.MDIEnabled = True

        GBLDebugTrace.ZZExit(ThisMethodName)


    End Sub

    ''' <summary>
    ''' Recalculates the water-side values (mCalcWaterO, then mCalcWaterR) before DispTab4 and
    ''' DispTab5 display from SDUIDATA. Form activation is suspended and the error label is cleared
    ''' first. FuncRtn never changes, so the result is always gNORMAL.
    ''' </summary>
    Private Function EDTACU1(ByRef SDUIDATA As TypAcsdu.SDUInformRec) As Short
        Const ThisMethodName As String = "EDTACU1"

        GBLDebugTrace.ZZEnt(ThisMethodName)


        Dim FuncRtn As Short = gNORMAL

        FrmActivateFlag = gDISABLE

        lblErrMessage.Text = ""

        mCalcWaterO()
        mCalcWaterR()
        Call DispTab4(SDUIDATA)
        Call DispTab5(SDUIDATA)

        FrmActivateFlag = gENABLE

        EDTACU1 = FuncRtn

        GBLDebugTrace.ZZExit(ThisMethodName & " " & CStr(FuncRtn))
    End Function

    ''' <summary>
    ''' Season 1 is cooling and season 2 is heating. Room states come from RoomBuf(1) and outdoor
    ''' states from Gbl_Mech_PlanCondMan. DB, U and the SRDB/SRX variables are not locals, so each
    ''' write to them changes state held outside this method.
    ''' </summary>
    Private Sub CalAirCond(ByRef SDUIDATA As TypAcsdu.SDUInformRec, ByRef AirCond(,) As typAcu.AirState, ByRef AcuForm() As Short, ByRef EXV As Integer)
        Const ThisMethodName As String = "CalAirCond"

        Dim wSin(2) As Single
        Dim wSx(2) As Single
        Dim wSt(2) As Single
        Dim QA As Integer
        Dim A As Single
        Dim t7h As Single
        Dim t7w As Single
        Dim xr As Single
        Dim Xx As Single
        Dim dAir As Single
        Dim RH As Single
        Dim t6h As Single
        Dim MidasX As Single
        Dim ct As Single
        Dim KashitsuNum As Short
        Dim SGbDSasiIn As Single = 0.3

        GBLDebugTrace.ZZEnt(ThisMethodName)


        QA = SDUIDATA.Ventirate.OAtot
        '
        AcuForm(1) = 0

        ' The cooling block runs only when Syukei is not 20101 and KeisanKubun is not 3. When it
        ' is skipped, AirCond(*, 1) keeps its existing values, and the heating block still reads
        ' points 2 and 3 of that season.
        If (GBL_KEITOU.Syukei <> 20101) And (SDUDATA.Capacity.KeisanKubun <> 3) Then
            SRDBc = RoomBuf(1).RoomIn.RSDB
            SRXc = RoomBuf(1).RoomIn.RSX
            t7h = RoomBuf(1).RoomIn.rsh

            ' オリジナルデータをコピー

            AirCond(1, 1).t = SRDBc
            AirCond(1, 1).X = SRXc
            AirCond(1, 1).h = t7h

            ' Ｃ１（冷房時Out）
            AirCond(2, 1).t = Gbl_Mech_PlanCondMan.soDB(Maxqn - 1)
            AirCond(2, 1).X = Gbl_Mech_PlanCondMan.soX(Maxqn - 1)
            AirCond(2, 1).h = Gbl_Mech_PlanCondMan.soH(Maxqn - 1)

            ' KA1(SA1)
            With AirCond(3, 1)
                .t = SDUIDATA.Ventirate.t3c
                ' CalRHx turns dry bulb and relative humidity into absolute humidity, using the RH
                ' variable as its output. The result is rounded by AROUND with factor 10000 before
                ' the enthalpy is taken.
                Call CalRHx(.t, SDUIDATA.Ventirate.rh3c, RH)
                .X = Round.AROUND(RH, 10000)

                Call CalENTAL(.t, .X, A)

                .h = A
            End With

            ' KA1 to IN1
            With AirCond(10, 1)
                ' Point 10 lowers the room humidity by the latent term: X10 = X1 − 3.6·qhlp /
                ' (3000·Qp). With X1 = 10, qhlp = 500 and Qp = 6, the term is 1800/18000 = 0.1,
                ' giving 9.9. Its enthalpy equals point 3's, so CalDB recovers the dry bulb along
                ' that enthalpy.
                RH = AirCond(1, 1).X - 3.6 * SDUIDATA.Ventirate.qhlp / (3000 * SDUIDATA.Ventirate.Qp)    'Qp[m3/min, Pa]
                .X = Round.AROUND(RH, 10000)
                .h = AirCond(3, 1).h
                Call CalDB(.X, .h, DB)
                .t = DB
                SDUIDATA.Ventirate.x4c = .X
            End With

            ' KA1（SA1状態）
            With AirCond(6, 1)
                ' Point 6 keeps the room humidity at the set dry bulb t6cDB.
                .X = AirCond(1, 1).X
                .t = SDUIDATA.Ventirate.t6cDB
                Call CalENTAL(.t, .X, A)
                .h = A
            End With

            ' Point 5 keeps point 3's enthalpy. CalSameHdt2 takes point 3's state and point 6's
            ' relative humidity and returns drops in dry bulb (MidasX) and humidity (ct), which
            ' are subtracted from point 3. X is saved as x5c.
            With AirCond(5, 1)
                .h = AirCond(3, 1).h
                Call CalxRH(AirCond(6, 1).t, AirCond(6, 1).X, xr)
                Call CalSameHdt2(AirCond(3, 1).t, AirCond(3, 1).X, xr, MidasX, ct)
                DB = AirCond(3, 1).t - MidasX
                RH = AirCond(3, 1).X - ct


                .t = DB
                .X = Round.AROUND(RH, 10000)
                SDUIDATA.Ventirate.x5c = .X
            End With

            With AirCond(4, 1)
                ' Point 4's dry bulb is the mean of points 3 and 6, so 30 and 20 give 25. Its
                ' humidity comes from point 10. Both values are saved back as t4cDB and x4cX.
                DB = (AirCond(3, 1).t + AirCond(6, 1).t) / 2
                .t = DB
                .X = AirCond(10, 1).X
                Call CalENTAL(.t, .X, A)
                .h = A
                SDUIDATA.Ventirate.t4cDB = .t
                SDUIDATA.Ventirate.x4cX = .X
            End With
        End If

        ' AcuForm(1) becomes 1 whether or not the cooling block ran.
        AcuForm(1) = 1

        SRDBh = RoomBuf(1).RoomIn.RWDB
        SRXh = RoomBuf(1).RoomIn.RWX

        t7w = RoomBuf(1).RoomIn.rwh

        ' オリジナルデータをコピー

        AirCond(1, 2).t = SRDBh
        AirCond(1, 2).X = SRXh
        AirCond(1, 2).h = t7w

        ' Ｃ１（暖房時Out）
        AirCond(2, 2).t = Gbl_Mech_PlanCondMan.woDB
        AirCond(2, 2).X = Gbl_Mech_PlanCondMan.woX
        AirCond(2, 2).h = Gbl_Mech_PlanCondMan.woH

        ' C2  (Ａ４Ｒ)
        With AirCond(3, 2)
            ' Heating point 3 adds the cooling enthalpy difference h2c − h3c to both the outdoor
            ' heating dry bulb and the outdoor heating enthalpy. With h2c = 80, h3c = 60 and an
            ' outdoor temperature of 0, t is 20. X stays at the outdoor heating humidity.
            .t = -AirCond(3, 1).h + AirCond(2, 1).h + AirCond(2, 2).t
            .X = AirCond(2, 2).X
            .h = -AirCond(3, 1).h + AirCond(2, 1).h + AirCond(2, 2).h
        End With

        'KIA2 to OUT
        With AirCond(5, 2)
            ' Same method as cooling point 5, but targets the room heating relative humidity. X is
            ' saved as x5h.
            Call CalxRH(AirCond(1, 2).t, AirCond(1, 2).X, xr)
            Call CalSameHdt2(AirCond(3, 2).t, AirCond(3, 2).X, xr, MidasX, ct)
            DB = AirCond(3, 2).t - MidasX
            RH = AirCond(3, 2).X - ct

            .h = AirCond(3, 2).h
            .t = DB
            .X = Round.AROUND(RH, 10000)
            SDUIDATA.Ventirate.x5h = .X
        End With

        ' Humidity moves from point 3 toward point 5 by KoritsuWL percent, scaled by hK5DRotor /
        ' hK4DRotor. With X3 = 2, X5 = 6, 75 % and a ratio of 1, the result is 2 + 4·0.75 = 5. Dry
        ' bulb moves 30 % (SGbDSasiIn) from point 3 toward the room: t3 = 5 and t1 = 20 give 5 +
        ' 4.5 = 9.5.
        With AirCond(4, 2)
            ' 補正計算は、フォームデータの考え方と同じに改定
            .X = AirCond(3, 2).X + (AirCond(5, 2).X - AirCond(3, 2).X) * (SDUIDATA.Capacity.KoritsuWL / 100) * SDUIDATA.Capacity.hK5DRotor / SDUIDATA.Capacity.hK4DRotor
            .t = AirCond(3, 2).t - SGbDSasiIn * (AirCond(3, 2).t - AirCond(1, 2).t)
            Call CalENTAL(.t, .X, A)
            .h = A
        End With

        With AirCond(6, 2)
            ' 相対湿度は補正絶対湿度と内気で
            .X = AirCond(1, 2).X

            ' Xx is the humidity excess of point 4 over the room.
            Xx = AirCond(4, 2).X - AirCond(1, 2).X
            KashitsuNum = SDUIDATA.Ventirate.Kashitsu
            '加湿あり
            If KashitsuNum = 1 Then
                ' With humidification (Kashitsu = 1), enthalpy drops by 2680·Xx, so Xx = 0.001
                ' lowers h by 2.68. CalDB is evaluated at X4 − Xx, which equals the room X.
                ' Without humidification, point 6 keeps point 4's enthalpy at room humidity.
                U = 2680

                dAir = U * Xx

                RH = AirCond(4, 2).X - Xx
                A = AirCond(4, 2).h - dAir
                Call CalDB(RH, A, t6h)
                .h = A
                .t = t6h
            Else
                .h = AirCond(4, 2).h
                Call CalDB(.X, .h, DB)
                .t = DB
            End If

            ' Point 6 results go back into the record as x6hX and t6hDB.
            SDUIDATA.Ventirate.x6hX = .X
            SDUIDATA.Ventirate.t6hDB = .t
        End With

        ' AcuForm(2) records the humidification setting.
        AcuForm(2) = SDUIDATA.Ventirate.Kashitsu

        GBLDebugTrace.ZZExit(ThisMethodName)
    End Sub

    '===============================================================================================================
    ' 処理       : 空気の交流・混合・合流から，温湿度・比エンタルピー・風量を求める
    ' 関数名     : AIRMIX_DCU
    ' 戻り値     : なし　
    ' 引数       : h(3):比エンタルピー　X(3):絶対湿度(kg/kg')　v(3):風量(m3/min)
    '===============================================================================================================
    Public Sub AIRMIX_DCU(ByRef h() As Single, ByRef X() As Single, ByRef v() As Single)

        Dim v2 As Single
        Dim hr As Single
        Dim Xr As Single

        ' Index 0 is the mixed stream and 2 a known part; index 1 receives the remainder by
        ' volume, energy and moisture balance. For v0 = 100, v2 = 40, h0 = 50 and h2 = 40, the
        ' result is v1 = 60 and h1 = (5000 − 1600)/60 ≈ 56.7. The term v2 + v(2) equals v(0).
        v2 = v(0) - v(2)
        ' If nothing remains (v0 = v2), stream 1 gets h and X of 0 instead of a division by zero.
        If v2 = 0 Then
            hr = 0
            Xr = 0
        Else
            hr = (h(0) * (v2 + v(2)) - h(2) * v(2)) / v2
            Xr = (X(0) * (v2 + v(2)) - X(2) * v(2)) / v2
        End If

        h(1) = hr
        X(1) = Xr
        v(1) = v2

    End Sub
    ''' <summary>
    ''' Adds one zone's loads into qmbuf: slots 1–4 get the four qcSH values, 5–8 the four qcLH
    ''' values, and 9 and 10 get qhSH and qhLH. qmbuf needs indices up to 10, and its existing
    ''' contents are added to, not reset.
    ''' </summary>
    Private Sub AddHuka(ByRef Zone As typAcz.ZoneInfRec, ByRef qmbuf() As Integer)
        Const ThisMethodName As String = "AddHuka"

        GBLDebugTrace.ZZEnt(ThisMethodName)


        ' Only zones with DirectNo > 0 and UseNo = 0 count; any other zone leaves qmbuf unchanged.
        If (Zone.DirectNo > 0) And (Zone.UseNo = 0) Then
            qmbuf(1) = qmbuf(1) + Zone.Qr.qcSH9
            qmbuf(2) = qmbuf(2) + Zone.Qr.qcSH12
            qmbuf(3) = qmbuf(3) + Zone.Qr.qcSH14
            qmbuf(4) = qmbuf(4) + Zone.Qr.qcSH16

            qmbuf(5) = qmbuf(5) + Zone.Qr.qcLH9
            qmbuf(6) = qmbuf(6) + Zone.Qr.qcLH12
            qmbuf(7) = qmbuf(7) + Zone.Qr.qcLH14
            qmbuf(8) = qmbuf(8) + Zone.Qr.qcLH16

            qmbuf(9) = qmbuf(9) + Zone.Qr.qhSH
            qmbuf(10) = qmbuf(10) + Zone.Qr.qhLH
        End If

        GBLDebugTrace.ZZExit(ThisMethodName)

    End Sub

End Class
