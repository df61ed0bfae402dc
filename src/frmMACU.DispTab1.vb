' Fills the air-state grid of one system (Index 1 or 2), on this form or on frmMSenzu, with one
' row per air point showing its name, dry bulb, RH, enthalpy, humidity ratio and wet bulb. It
' first sets the outside-air stop buttons and the preheat controls by comparing the current points
' with the plan conditions held in Gbl_OND. It then builds ABC, which maps each display row to a
' point index, and mtitle, which holds the row labels, from the AcuForm code, the fixed-dtc2
' setting and SDU mode. Next it sizes, fills, unlocks and resizes the grid between SuspendLayout
' and ResumeLayout. FrmActivateFlag and frmACE.MDIEnabled are cleared on entry and set again only
' at the end.
Option Strict Off
Option Explicit On

Partial Friend Class frmMACU
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' AirCond is indexed by (point, system). AcuForm(Index) is a layout code whose value modulo
    ''' 10000 chooses the row count and whether a cold-deck row is added. Index picks which of the
    ''' two grids and button sets are updated.
    ''' </summary>
    Sub DispTab1(ByRef frm As Object, ByRef AirCond(,) As AirState, ByRef AcuForm() As Short, ByRef Index As Short)
        Dim k, i, j As Short
        Dim Ans As Short
        Dim MaxRow As Short

        Dim ABC(10) As Short
        Dim mtitle(10) As String
        Dim LineBuf As String
        Dim wbc As Single
        Dim TJ As Single
        Dim cRH As Single
        Dim TopRow As Integer
        Dim Left As Integer
        Dim Width As Integer
        Dim Height As Integer

        Dim YonetsuMess As String

        GBLDebugTrace.ZZEnt("DispTab1")
        FrmActivateFlag = 0  'フォーム表示処理中は タイマー１（月日表示）を利用しない
        frmACE.MDIEnabled = False
        ' frm is ByRef, so the caller's variable is replaced by Me here. Every later frm.name test
        ' still reads "frmMACU" for this form, and any other name sends the output to frmMSenzu.
        If frm.Name = "frmMACU" Then
            'オブジェクト変数 frm にフォームオブジェクトを代入
            frm = Me
        End If

        '前回計算時と同じであれば外気停止ボタンを使用不可にする。
        Select Case Index
            Case 1
                ' The tolerances are 0.01 for t and h and 0.00001 for x, checked against the last
                ' plan entry (Maxqn - 1), so rounding noise still counts as unchanged.
                If (Math.Abs(AirCond(2, 1).t - Gbl_OND.Gbl_Mech_PlanCondMan.soDB(Maxqn - 1)) < 0.01 And Math.Abs(AirCond(2, 1).x - Gbl_OND.Gbl_Mech_PlanCondMan.soX(Maxqn - 1)) < 0.00001 And Math.Abs(AirCond(2, 1).h - Gbl_OND.Gbl_Mech_PlanCondMan.soH(Maxqn - 1)) < 0.01) Then
                    cmdGaikiStop(0).Enabled = False
                Else
                    cmdGaikiStop(0).Enabled = True
                End If
            Case 2
                ' KouritsuH = -1 selects option 1 and enables the text box with point 10 of system
                ' 2. Any other value selects option 0 and clears and greys the box and its labels.
                If (ACUDATA.Ventirate.KouritsuH = -1) Then
                    optYonetsu(1).Checked = True
                    txtYonetsu.Text = strf_.strform(AirCond(10, 2).t, 5, 1) '（タグに値はある）
                    txtYonetsu.Enabled = True
                    txtYonetsu.BackColor = System.Drawing.SystemColors.Window
                    lblYonetsu(0).Enabled = True
                    lblYonetsu(1).Enabled = True
                Else
                    optYonetsu(0).Checked = True
                    txtYonetsu.Text = ""
                    txtYonetsu.Enabled = False
                    txtYonetsu.BackColor = System.Drawing.SystemColors.Control
                    lblYonetsu(0).Enabled = False
                    lblYonetsu(1).Enabled = False
                End If

                If optYonetsu(0).Checked = True Then
                    YonetsuMess = "予熱有りを選択すると外気状態が元に戻ります。"
                Else
                    ' The allowed range runs from the outside temperature AirCond(2,2).t up to the
                    ' larger of that and AirCond(1,2).t, both rounded with DROUND. For example,
                    ' 0.0 and 22.0 give the tag "5,1,0,22" and a range of 0.0 to 22.0. If point 1
                    ' is colder, say 5 and 3, the range collapses to 5 to 5.
                    Dim YonetsuTmp, YonetsuMin As Double
                    Dim YonetsuMinS As String
                    YonetsuTmp = AirCond(2, 2).t
                    YonetsuTmp = Round.DROUND(YonetsuTmp, 10)
                    ' The Double is converted to a String implicitly (Option Strict Off), so the
                    ' tag's lower bound uses default number formatting rather than Strf.
                    YonetsuMinS = YonetsuTmp

                    YonetsuMin = AirCond(1, 2).t
                    YonetsuMin = Round.DROUND(YonetsuMin, 10)
                    If YonetsuMin < YonetsuTmp Then
                        YonetsuMin = YonetsuTmp
                    End If

                    txtYonetsu.Tag = "5,1," & YonetsuMinS & "," & YonetsuMin
                    YonetsuMess = "入力範囲は " & Strf(YonetsuTmp, 5, 1) & " ℃ 以上 " & Strf(YonetsuMin, 5, 1) & " ℃ 以下"
                End If
                lblYonetsuMess.Text = YonetsuMess

                ' ---- ２００４．１２変更訂正 ----------
                If System.Math.Abs(AirCond(2, 2).t - Gbl_OND.Gbl_Mech_PlanCondMan.woDB) < 0.01 And System.Math.Abs(AirCond(2, 2).x - Gbl_OND.Gbl_Mech_PlanCondMan.woX) < 0.00001 And System.Math.Abs(AirCond(2, 2).h - Gbl_OND.Gbl_Mech_PlanCondMan.woH) < 0.01 Then
                    cmdGaikiStop(1).Enabled = False
                Else
                    cmdGaikiStop(1).Enabled = True
                End If
        End Select

        '1.第X系統データ入力にて各項目を表示する順番の設定
        For i = 1 To 10
            ABC(i) = i
            mtitle(i) = Chr(Asc("①") + i - 1) & "　"
        Next
        '出力設定
        If Index = 1 Then
            ' An unmatched code leaves MaxRow at 0, so the grid gets zero rows, the fill loop does
            ' nothing and the resize is skipped.
            Select Case AcuForm(Index) Mod 10000
                Case 1, 3
                    MaxRow = 4
                Case 2
                    MaxRow = 5
                Case 1001, 1003
                    MaxRow = 5
                Case 1002
                    MaxRow = 6
            End Select
            ' TJ receives what CalDBXs returns for SRDBc - dtcr. When SRXc - dxc is larger than
            ' that, the user hears a beep, but the display still goes ahead.
            Call CalDBXs(SRDBc - dtcr, TJ)
            If SRXc - dxc > TJ Then
                Ans = 1
                Call Beep()
            End If
        Else
            Select Case AcuForm(Index) Mod 10000
                Case 1, 2, 3
                    MaxRow = 5
                    ' In SDU mode, codes 1 to 3 show one row fewer.
                    If TypAcsdu.gblIsSDU <> False Then
                        MaxRow = 4
                    End If
                Case 1001, 1002, 1003, 2001, 2002, 2003
                    MaxRow = 6
            End Select
        End If
        '外気コールドデッキ有り
        If AcuForm(Index) Mod 10000 > 1000 Then
            ' Point 10 is inserted as the third row and points 3 to 9 move down one row, giving
            ' ABC = 1,2,10,3,4,…,9. A thousands digit of 2 labels point 10 as the preheat outlet,
            ' and any other value labels it as the total heat exchanger outlet.
            ABC(3) = 10  '外気コールドデッキ出口空気をセット
            mtitle(10) = "②’"
            If (AcuForm(Index) Mod 10000) \ 1000 = 2 Then
                TI(10, Index) = "予熱出口空気状態"
            Else
                TI(10, Index) = "全熱交換器出口空気"
            End If
            For i = 4 To 10 ' 外気コールドデッキ
                ABC(i) = i - 1
            Next
        End If


        ' For system 1 with a fixed dtc2, the order shifts right from row 3 and then becomes point
        ' 9 (condition value) followed by point 1 (state value). From 1..10 this gives
        ' 9,1,2,3,…,9. The extra row keeps the rest of the list visible.
        If Index = 1 And gblAce.GBL_KEITOU.IsFixedDtc2 = 1 Then
            MaxRow = MaxRow + 1
            For i = 10 To 3 Step -1 ' 外気コールドデッキ
                ABC(i) = ABC(i - 1)
            Next
            ABC(1) = 9
            ABC(2) = 1
            mtitle(9) = "①"
            mtitle(1) = "①’"
            TI(1, Index) = "室内空気（状態値）"
            TI(9, Index) = "室内空気（条件値）"
        End If

        ' ★設定完了
        'sduのとき
        If TypAcsdu.gblIsSDU Then
            mtitle(2) = IIf(Index = 1, "④", "⑥")
            mtitle(3) = "⑦"
            mtitle(4) = "⑧"
        End If


        '描画停止
        Select Case Index
            ' Layout is suspended here and resumed after the resize further down, so row changes
            ' are not redrawn one at a time.
            Case 1
                If (frm.name = "frmMACU") Then
                    spdAirCond_0.SuspendLayout()
                Else
                    frmMSenzu.spdAirCond_0.SuspendLayout()
                End If
            Case 2
                If (frm.name = "frmMACU") Then
                    spdAirCond_1.SuspendLayout()
                Else
                    frmMSenzu.spdAirCond_1.SuspendLayout()
                End If
        End Select

        Select Case Index
            Case 1 '第１系統
                If (frm.name = "frmMACU") Then
                    ' RowCount is only assigned when it differs. On frmMSenzu the row heights are
                    ' reset to 17 scaled by GBL_DPIFactorY only in that case.
                    If spdAirCond_0_Sheet1.RowCount <> MaxRow Then spdAirCond_0_Sheet1.RowCount = MaxRow
                Else
                    If frmMSenzu.spdAirCond_0_Sheet1.RowCount <> MaxRow Then
                        frmMSenzu.spdAirCond_0_Sheet1.RowCount = MaxRow
                        frmMSenzu.spdAirCond_0_Sheet1.SetMultipleRowHeights(0, MaxRow, CInt(17 * GBL_DPIFactorY))
                    End If
                End If
            Case 2 '第２系統
                If (frm.name = "frmMACU") Then
                    If spdAirCond_1_Sheet1.RowCount <> MaxRow Then spdAirCond_1_Sheet1.RowCount = MaxRow
                Else
                    If frmMSenzu.spdAirCond_1_Sheet1.RowCount <> MaxRow Then
                        frmMSenzu.spdAirCond_1_Sheet1.RowCount = MaxRow
                        frmMSenzu.spdAirCond_1_Sheet1.SetMultipleRowHeights(0, MaxRow, CInt(17 * GBL_DPIFactorY))
                    End If
                End If
                'definedspread
                If MaxRow > 0 Then
                    If (frm.name = "frmMACU") Then
                        spdAirCond_1_Sheet1.Rows(MaxRow - 1).StyleName = spdAirCond_1_Sheet1.Rows(0).StyleName
                    Else
                        frmMSenzu.spdAirCond_1_Sheet1.Rows(MaxRow - 1).StyleName = frmMSenzu.spdAirCond_1_Sheet1.Rows(0).StyleName
                    End If
                End If
        End Select

        ' Every cell of both sheets on this form is locked, whatever the Index or target form.
        ' Only the cells unlocked in the loop below become editable again.
        For k = 0 To spdAirCond_0_Sheet1.ColumnCount - 1
            For i = 0 To spdAirCond_0_Sheet1.RowCount - 1
                spdAirCond_0_Sheet1.Cells(i, k).Locked = True
            Next i
        Next
        'defined spread
        For k = 0 To spdAirCond_1_Sheet1.ColumnCount - 1
            For i = 0 To spdAirCond_1_Sheet1.RowCount - 1
                spdAirCond_1_Sheet1.Cells(i, k).Locked = True
            Next i
        Next
        'defined spread end
        For j = 1 To MaxRow
            ' k is the air point shown on display row j. It indexes AirCond, TI and mtitle, so
            ' each label follows its point rather than the row position.
            k = ABC(j)

            Dim flg As Boolean = False
            'ロジックの前外気負荷計算時の不具合点を修正するため
            '背景：負荷計算処理時に予冷・予熱モードであったケースがある
            '理由：予冷・予熱モードの判定を過去処理になし
            '対象：＞０になった時点で不具合解消（２００５．４月）
            If k = 2 And Index = 1 And TypAcsdu.gblIsSDU = False Then
                If (Math.Abs(AirCond(2, 1).t - Gbl_OND.Gbl_Mech_PlanCondMan.soDB(Maxqn - 1)) < 0.01 And Math.Abs(AirCond(2, 1).x - Gbl_OND.Gbl_Mech_PlanCondMan.soX(Maxqn - 1)) < 0.00001 And Math.Abs(AirCond(2, 1).h - Gbl_OND.Gbl_Mech_PlanCondMan.soH(Maxqn - 1)) < 0.01 And Gbl_OND.Gbl_Mech_PlanCondMan.soInpFlg(Maxqn - 1) = 0) Then
                    flg = True
                End If
            End If
            If flg = True Then
                ' strform returns text that is converted implicitly to Single, rounded to no
                ' decimals.
                cRH = strf_.strform(Gbl_OND.Gbl_Mech_PlanCondMan.soRH(Maxqn - 1), 3, 0)
            Else
                Call CalxRH(AirCond(k, Index).t, AirCond(k, Index).x, cRH)
                ' The calculated RH is rounded half up: 54.5 becomes Int(55.0) = 55, and 54.4
                ' becomes 54.
                cRH = Int(cRH + 0.5)
            End If
            Call CalxWB(AirCond(k, Index).t, AirCond(k, Index).x, wbc)
            wbc = Round.AROUND(wbc, 10)
            ' The six tab-separated fields fill columns 0 to 5 as name, dry bulb, RH, enthalpy,
            ' humidity ratio and wet bulb. That is why columns 1 and 4 below are the dry bulb and
            ' the humidity ratio.
            LineBuf = TI(k, Index) & vbTab & Trim(Strf(AirCond(k, Index).t, 5, 1)) & vbTab & Strf(cRH, 3, 0) & vbTab & Strf(AirCond(k, Index).h, 5, 1) & vbTab & Strf(AirCond(k, Index).x, 6, 4) & vbTab & Strf(wbc, 5, 1)
            Select Case Index
                Case 1 '第１系統
                    If (frm.name = "frmMACU") Then
                        ' The row header is first cleared to a blank and then given the point's
                        ' label.
                        Call setSPDClipRowH(spdAirCond_0_Sheet1, j - 1, 0, 1, 1, " ")
                        Call setSPDClip(spdAirCond_0_Sheet1, j - 1, 0, 1, 6, LineBuf)
                        spdAirCond_0_Sheet1.RowHeader.Cells(j - 1, 0).Text = mtitle(k)
                    Else
                        Call setSPDClipRowH(frmMSenzu.spdAirCond_0_Sheet1, j - 1, 0, 1, 1, " ")
                        Call setSPDClip(frmMSenzu.spdAirCond_0_Sheet1, j - 1, 0, 1, 6, LineBuf)
                        frmMSenzu.spdAirCond_0_Sheet1.RowHeader.Cells(j - 1, 0).Text = mtitle(k)
                    End If
                Case 2 '第２系統
                    If (frm.name = "frmMACU") Then
                        Call setSPDClipRowH(spdAirCond_1_Sheet1, j - 1, 0, 1, 1, " ")
                        Call setSPDClip(spdAirCond_1_Sheet1, j - 1, 0, 1, 6, LineBuf)
                        spdAirCond_1_Sheet1.RowHeader.Cells(j - 1, 0).Text = mtitle(k)
                    Else
                        Call setSPDClipRowH(frmMSenzu.spdAirCond_1_Sheet1, j - 1, 0, 1, 1, " ")
                        Call setSPDClip(frmMSenzu.spdAirCond_1_Sheet1, j - 1, 0, 1, 6, LineBuf)
                        frmMSenzu.spdAirCond_1_Sheet1.RowHeader.Cells(j - 1, 0).Text = mtitle(k)
                    End If
            End Select

            If (Not TypAcsdu.gblIsSDU) Then
                If (mtitle(k) = "②　") Then
                    Select Case Index
                        Case 1 '第１系統
                            If (frm.name = "frmMACU") Then
                                spdAirCond_0_Sheet1.Cells(j - 1, 1).Locked = False '設定対象
                                spdAirCond_0_Sheet1.Cells(j - 1, 4).Locked = False
                            Else
                                frmMSenzu.spdAirCond_0_Sheet1.Cells(j - 1, 1).Locked = False
                                frmMSenzu.spdAirCond_0_Sheet1.Cells(j - 1, 4).Locked = False
                            End If
                        Case 2 '第２系統
                            If (frm.name = "frmMACU") Then
                                spdAirCond_1_Sheet1.Cells(j - 1, 1).Locked = False
                                spdAirCond_1_Sheet1.Cells(j - 1, 4).Locked = False
                            Else
                                frmMSenzu.spdAirCond_1_Sheet1.Cells(j - 1, 1).Locked = False
                                frmMSenzu.spdAirCond_1_Sheet1.Cells(j - 1, 4).Locked = False
                            End If
                    End Select
                End If
            Else
                ' In SDU mode the outside-air stop buttons, RH-fixed check box, preheat options
                ' and Frame1 are hidden, and txtRHc is disabled. Because this is inside the loop,
                ' it only happens when at least one row is written.
                _cmdGaikiStop_0.Visible = False
                _cmdGaikiStop_1.Visible = False
                chkRHKotei.Visible = False
                _optYonetsu_0.Visible = False
                _optYonetsu_1.Visible = False
                Frame1.Visible = False
                txtRHc.Enabled = False
            End If
        Next j
        '描画停止解除
        If MaxRow > 0 Then
            Select Case Index
                Case 1
                    If (frm.name = "frmMACU") Then
                        Left = spdAirCond_0.Left
                        TopRow = spdAirCond_0.Top
                        Width = spdAirCond_0.Width
                        ' The new height is the column header height plus MaxRow times the first
                        ' row's height, plus 2. For example, 20 + 17 × 5 = 105 gives a height of
                        ' 107.
                        Height = CInt(spdAirCond_0_Sheet1.ColumnHeader.Rows(0).Height + spdAirCond_0_Sheet1.Rows(0).Height * MaxRow)
                        spdAirCond_0.SetBounds(Left, TopRow, Width, Height + 2)
                    Else
                        Left = frmMSenzu.spdAirCond_0.Left
                        TopRow = frmMSenzu.spdAirCond_0.Top
                        Width = frmMSenzu.spdAirCond_0.Width
                        Height = CInt(frmMSenzu.spdAirCond_0_Sheet1.ColumnHeader.Rows(0).Height + frmMSenzu.spdAirCond_0_Sheet1.Rows(0).Height * MaxRow)
                        frmMSenzu.spdAirCond_0.SetBounds(Left, TopRow, Width, Height + 2)
                    End If
                Case 2
                    If (frm.name = "frmMACU") Then
                        Left = spdAirCond_1.Left
                        TopRow = spdAirCond_1.Top
                        Width = spdAirCond_1.Width
                        Height = CInt(spdAirCond_1_Sheet1.ColumnHeader.Rows(0).Height + spdAirCond_1_Sheet1.Rows(0).Height * MaxRow)
                        spdAirCond_1.SetBounds(Left, TopRow, Width, Height + 2)
                    Else
                        Left = frmMSenzu.spdAirCond_1.Left
                        TopRow = frmMSenzu.spdAirCond_1.Top
                        Width = frmMSenzu.spdAirCond_1.Width
                        Height = CInt(frmMSenzu.spdAirCond_1_Sheet1.ColumnHeader.Rows(0).Height + frmMSenzu.spdAirCond_1_Sheet1.Rows(0).Height * MaxRow)
                        frmMSenzu.spdAirCond_1.SetBounds(Left, TopRow, Width, Height + 2)
                    End If
            End Select
        End If
        Select Case Index
            Case 1
                If (frm.name = "frmMACU") Then
                    spdAirCond_0.ResumeLayout()
                Else
                    frmMSenzu.spdAirCond_0.ResumeLayout()
                End If
            Case 2
                If (frm.name = "frmMACU") Then
                    spdAirCond_1.ResumeLayout()
                Else
                    frmMSenzu.spdAirCond_1.ResumeLayout()
                End If
        End Select

        ' After the grid, the RH text box, the dtc2 text box and the RH-fixed check box are
        ' refreshed from ACUDATA. The check state comes from RHKotei by implicit conversion.
        txtRHc.Text = Strf(ACUDATA.AirPicture.CRH, 4, 1)

        txtdtc2.Text = strf_.strform(ACUDATA.Ventirate.dtc2, 4, 1)
        chkRHKotei.CheckState = ACUDATA.Ventirate.RHKotei

        FrmActivateFlag = 1  '計算がうまく行けばタイマー１を利用するための設定
        ' This re-enables the MDI parent that was disabled on entry.
        frmACE.MDIEnabled = True

        ' This pairs with the ZZEnt call made on entry.
        GBLDebugTrace.ZZExit("DispTab1")
    End Sub

End Class
