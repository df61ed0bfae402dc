' Blanks, disables or hides the heating-side or cooling-side controls on one of several
' calculation screens, according to the calculation number passed in. The single routine first
' finds which form it was given by comparing the reference against each default My.Forms instance
' and casts it to that concrete type. It then selects a branch by the display-routine name in
' pcFunc, and inside that branch by piCalc: 2 clears heating items and 3 clears cooling items. Any
' other piCalc value, any unmatched name and any unlisted form leave the screen unchanged. The
' routine only ever sets Text to blanks or placeholders, Enabled to False and Visible to False, so
' nothing it hides or disables is restored here.
Partial Module AceSanteiDspSub
    '=========================================================================
    '機能      :計算Noによるディスプレイ不可処理
    '
    '返り値    :なし
    '
    '引数      :poForm : IN : 表示使用するフォーム
    '           pcFunc : IN : 現在選択されている運転パターン
    '           piCalc : IN : 計算No
    '           　　　  :     1 暖房最大負荷計算
    '           　　　  :     2 暖房計算
    '           　　　  :     3 冷房計算
    '
    '作成日    :2006/04/10
    '
    '※ 使用箇所  Budget_Syosai .frm  ACP
    '                                冷暖
    '                                冷房/暖房
    '                                暖房
    '                                冷房
    '
    '           Budget_MTI-5.frm     ACP
    '
    '=========================================================================
#Disable Warning BC42105 ' 関数は値を返しませんでした
#Disable Warning BC42105 ' 関数は値を返しませんでした
#Disable Warning BC42105 ' 関数は値を返しませんでした
    ''' <summary>
    ''' poForm is only compared by reference and cast, never reassigned, so passing it ByRef has no
    ''' effect on the caller. pcFunc must match one of the literal names below exactly. piCalc acts
    ''' only when it is 2 or 3; 1 falls through every branch. piSyurui defaults to -1 and is read
    ''' only in AHPP2Disp, where 3 or 4 locks the support-heater options, and in the frmMACU tab
    ''' branches, where any value other than 1 lets the blanking run, so -1 does too.
    ''' </summary>
    Public Sub gDisableDispByCalc(ByRef poForm As Object, _
                              ByVal pcFunc As String, _
                              ByVal piCalc As Short, _
                              Optional ByVal piSyurui As Integer = -1)

        ' Paired with ZZExit at the end. No branch returns early, so every call that does not
        ' throw logs both entry and exit.
        GBLDebugTrace.ZZEnt("gDisableDispByCalc")

        '---- AHPの場合 ----
        If poForm Is My.Forms.m_frmMACPHp Then

            Dim m_frmMACPHpIns As frmMACPHp
            ' The cast cannot fail here, because the identity test above has already shown that
            ' poForm is the default frmMACPHp instance.
            m_frmMACPHpIns = CType(poForm, frmMACPHp)
            With m_frmMACPHpIns

                '---- チェック：使用するフォーム関数か？ ----
                Select Case pcFunc

                    '---- ACPK の場合 ----
                    Case "ACPKDisp"

                        '暖房計算
                        If (piCalc = 2) Then

                            ' Heating calculation. The heating-load labels are blanked and
                            ' coefficient boxes 2 and 3 are both emptied and disabled, so the user
                            ' cannot type a heating value while only heating is being skipped. The
                            ' cooling branch mirrors this on indices 0 and 1.
                            .lblPlanHh(0).Text = ""
                            .lblPlanHh(1).Text = ""
                            .txtPlanK(2).Text = ""
                            .txtPlanK(3).Text = ""
                            .txtPlanK(2).Enabled = False
                            .txtPlanK(3).Enabled = False
                            .lblSenGs(0).Text = ""
                            .lblSenGs(1).Text = ""
                            .lblSenGs2.Text = ""
                            ' The humidifier check box is disabled only in the heating branch; the
                            ' cooling branch leaves it alone.
                            .chkKashitsu.Enabled = False
                            '表示のため追加(06/09/01)
                            .lblPlanDBi(1).Text = ""
                            .lblPlanWBi(1).Text = ""
                        ElseIf (piCalc = 3) Then
                            ' Cooling calculation uses the lower indices (0 and 1) of the same
                            ' control arrays that the heating branch uses at 2 and 3, and it also
                            ' clears the index-0 outdoor dry-bulb and wet-bulb labels.
                            .lblPlanHc(0).Text = ""
                            .lblPlanHc(1).Text = ""
                            .txtPlanK(0).Text = ""
                            .txtPlanK(1).Text = ""
                            .txtPlanK(0).Enabled = False
                            .txtPlanK(1).Enabled = False
                            '2016/04/05
                            '・火なし冷房時,未選択
                            '・運転パターン「冷暖」,未選択
                            '上記の場合、日平均外気(暖房時)使用するため、表示する
                            .lblPlanDBi(0).Text = ""
                            .lblPlanWBi(0).Text = ""
                        End If

                    '---- ACPS の場合 ----
                    Case "ACPSDisp"

                        '暖房計算
                        If (piCalc = 2) Then

                            ' The heater combo, its labels and the three heater pictures are
                            ' hidden rather than blanked, so the whole heater selection disappears
                            ' from the ACPS display during a heating-only skip.
                            .cboHeater.Visible = False
                            .lblPlan(4).Visible = False
                            .lblPlan(17).Visible = False
                            .lblPlan(18).Visible = False
                            .lblHeater2.Visible = False
                            .picHeterP(0).Visible = False
                            .picHeterP(1).Visible = False
                            .picHeterP(2).Visible = False
                            ' The humidifier combo and both of its image buttons are disabled
                            ' together, so no part of the humidifier choice can be changed while
                            ' the heating result is not shown.
                            .cboKasitsuki.Enabled = False
                            .imnKasitsuki(0).Enabled = False
                            .imnKasitsuki(1).Enabled = False
                            .lblHh.Text = ""
                        ElseIf (piCalc = 3) Then
                            ' In the cooling case ACPSDisp blanks only the cooling result label;
                            ' none of the heater or humidifier controls are touched.
                            .lblHc.Text = ""
                        End If

                    '---- AHPP2 の場合 ----
                    Case "AHPP2Disp"

                        '暖房計算
                        If (piCalc = 2) Then

                            .lblHh2.Text = ""
                            ' With piSyurui 3 or 4 the support heater is forced to option 0,
                            ' option 1 is unchecked, the kW box is hidden and both options are
                            ' disabled. The user is left with a fixed choice. At the default -1,
                            ' or any other value, only the labels are blanked.
                            If (piSyurui = 3 Or piSyurui = 4) Then
                                .optSupportHeater(0).Checked = True
                                .optSupportHeater(1).Checked = False
                                .txtSHkW.Visible = False
                                .optSupportHeater(0).Enabled = False
                                .optSupportHeater(1).Enabled = False
                            End If
                            '2016/04/05
                            '空欄入力のため追加(15/11/27)
                            .lblSenCapa(1).Text = ""
                        ElseIf (piCalc = 3) Then
                            .lblHc2.Text = ""
                            '2016/04/05
                            '空欄入力のため追加(15/11/27)
                            .lblSenCapa(0).Text = ""
                        End If

                    '---- AHPP3, AHPP4の場合 ----
                    Case "AHPP3Disp"

                        '暖房計算
                        If (piCalc = 2) Then

                            ' AHPP3Disp splits the result arrays by calculation: heating clears
                            ' lblRevc 3 to 5 and the odd-numbered lblCalcHc and lblRevHc entries,
                            ' and cooling clears lblRevc 0 to 2 and the even-numbered ones.
                            .lblRevc(3).Text = ""
                            .lblRevc(4).Text = ""
                            .lblRevc(5).Text = ""
                            .lblCalcHc(1).Text = ""
                            .lblCalcHc(3).Text = ""
                            .lblRevHc(3).Text = ""
                            .lblRevHc(1).Text = ""
                            ' SetColor_.SetCOLOR is called with 2 on one result label in each
                            ' branch. Here it runs before lblRevHc(5) is blanked, while the
                            ' cooling branch calls it after lblRevHc(4) is blanked; the text ends
                            ' up empty either way.
                            Call SetColor_.SetCOLOR(2, .lblRevHc(5))

                            .lblRevHc(5).Text = ""
                            .lblRevHc(7).Text = ""

                        ElseIf (piCalc = 3) Then

                            ' The cooling branch clears lblRevHc indices 2, 0, 4 and 6, the even
                            ' counterparts of the heating branch's 3, 1, 5 and 7.
                            .lblRevc(0).Text = ""
                            .lblRevc(1).Text = ""
                            .lblRevc(2).Text = ""

                            .lblCalcHc(0).Text = ""
                            .lblCalcHc(2).Text = ""
                            .lblRevHc(2).Text = ""
                            .lblRevHc(0).Text = ""
                            .lblRevHc(4).Text = ""
                            Call SetColor_.SetCOLOR(2, .lblRevHc(4))
                            .lblRevHc(6).Text = ""
                        End If


                    '---- AHPP5, AHPP6の場合 ----
                    Case "AHPP4Disp"

                        '暖房計算
                        If (piCalc = 2) Then

                            ' AHPP4Disp heating clears temperature labels 2, 3, 6 and 7, the
                            ' heating efficiency box and the two single heating temperature
                            ' labels. Cooling clears 0, 1, 4 and 5 and the matching cooling items.
                            .lblCalcOndo(2).Text = ""
                            .lblCalcOndo(3).Text = ""
                            .lblCalcOndo(6).Text = ""
                            .lblCalcOndo(7).Text = ""
                            .txtKoritsuH.Text = ""
                            .lblCalcOndo10.Text = ""
                            .lblCalcOndo11.Text = ""

                        ElseIf (piCalc = 3) Then

                            .lblCalcOndo(0).Text = ""
                            .lblCalcOndo(1).Text = ""
                            .lblCalcOndo(4).Text = ""
                            .lblCalcOndo(5).Text = ""
                            ' Only the cooling branch hides the outdoor-air hour combo; a heating
                            ' skip leaves it visible.
                            .cboOAHour.Visible = False
                            .txtKoritsuC.Text = ""
                            .lblCalcOndo8.Text = ""
                            .lblCalcOndo9.Text = ""

                        End If

                    ' An unmatched display name for this form does nothing, so a name that is
                    ' misspelled by the caller changes no controls.
                    Case Else

                End Select
            End With

            '---- MTI-5AHP の場合 ----
        ElseIf poForm Is My.Forms.m_frmMACPMIn Then

            Dim m_frmMACPMInIns As frmMACPMIn
            m_frmMACPMInIns = CType(poForm, frmMACPMIn)
            ' The frmMACPMIn and frmMACPMGU blocks below hold the same four cases with the same
            ' control names, so a change to one copy has to be repeated in the other to keep the
            ' two screens alike.
            With m_frmMACPMInIns

                '---- チェック：使用するフォーム関数か？ ----
                Select Case pcFunc

                    '---- ACPDispMTI1の場合 ----
                    Case "ACPDispMTI1"

                        '暖房計算
                        If (piCalc = 2) Then

                            ' Same set as ACPKDisp on the AHP form: heating clears load labels,
                            ' empties and disables coefficient boxes 2 and 3, clears the sensor
                            ' labels and the index-1 outdoor labels, and disables the humidifier
                            ' check.
                            .lblPlanHh(0).Text = ""
                            .lblPlanHh(1).Text = ""
                            .txtPlanK(2).Text = ""
                            .txtPlanK(3).Text = ""
                            .txtPlanK(2).Enabled = False
                            .txtPlanK(3).Enabled = False
                            .lblSenGs(0).Text = ""
                            .lblSenGs(1).Text = ""
                            .lblSenGs2.Text = ""
                            .chkKashitsu.Enabled = False
                            .lblPlanDBi(1).Text = ""
                            .lblPlanWBi(1).Text = ""

                        ElseIf (piCalc = 3) Then
                            .lblPlanHc(0).Text = ""
                            .lblPlanHc(1).Text = ""
                            .txtPlanK(0).Text = ""
                            .txtPlanK(1).Text = ""
                            .txtPlanK(0).Enabled = False
                            .txtPlanK(1).Enabled = False
                            '2016/04/05
                            '・火なし冷房時,未選択
                            '・運転パターン「冷暖」,未選択
                            '上記の場合、日平均外気(暖房時)使用するため、表示する
                            .lblPlanDBi(0).Text = ""
                            .lblPlanWBi(0).Text = ""
                        End If

                    '---- ACPDispMTI2の場合 ----
                    Case "ACPDispMTI2"

                        '暖房計算
                        If (piCalc = 2) Then
                            ' ACPDispMTI2 acts only for heating, disabling the humidifier combo
                            ' and both image buttons; piCalc 3 leaves this tab unchanged.
                            .cboKasitsuki.Enabled = False
                            .imnKasitsuki(0).Enabled = False
                            .imnKasitsuki(1).Enabled = False

                        End If

                    '---- ACPDispMTI3の場合 ----
                    Case "ACPDispMTI3"

                        '暖房計算
                        If (piCalc = 2) Then

                            ' ACPDispMTI3 heating clears the heating input and corrected result
                            ' labels, with index 1 of the dry-bulb and wet-bulb arrays, while
                            ' cooling clears the cooling labels and index 0.
                            .lblHhi.Text = ""
                            .lblHhi1.Text = ""
                            .lblRevDBi(1).Text = ""
                            .lblRevWBi(1).Text = ""
                            .lblRevH.Text = ""
                            .lblrHh(0).Text = ""
                            .lblrHh(1).Text = ""

                            ' lblrHh(1) is recolored through SetColor_ with 2 after it is blanked,
                            ' in the same way as lblrHc(1) in the cooling branch.
                            Call SetColor_.SetCOLOR(2, .lblrHh(1))

                            .lblrHh(2).Text = ""

                        ElseIf (piCalc = 3) Then

                            .lblHci.Text = ""
                            .lblHci1.Text = ""
                            .lblRevDBi(0).Text = ""
                            .lblRevWBi(0).Text = ""
                            .lblRevC.Text = ""
                            .lblrHc(0).Text = ""
                            .lblrHc(1).Text = ""

                            Call SetColor_.SetCOLOR(2, .lblrHc(1))

                            .lblrHc(2).Text = ""
                        End If

                    '---- ACPDispMTI4の場合 ----
                    Case "ACPDispMTI4"

                        '暖房計算
                        If (piCalc = 2) Then

                            ' For ACPDispMTI4 only two temperature labels are cleared: 2 and 3 for
                            ' heating, 0 and 1 for cooling.
                            .lblCalcOndo(2).Text = ""
                            .lblCalcOndo(3).Text = ""

                        ElseIf (piCalc = 3) Then

                            .lblCalcOndo(0).Text = ""
                            .lblCalcOndo(1).Text = ""

                        End If
                    '---- その他 ----
                    Case Else

                End Select
            End With

            '---- MTI-5GUの場合
        ElseIf poForm Is My.Forms.m_frmMACPMGU Then

            Dim m_frmMACPMGUIns As frmMACPMGU
            m_frmMACPMGUIns = CType(poForm, frmMACPMGU)
            ' This block repeats the frmMACPMIn cases exactly on the frmMACPMGU instance; only the
            ' cast target differs.
            With m_frmMACPMGUIns

                '---- チェック：使用するフォーム関数か？ ----
                Select Case pcFunc

                    '---- ACPDispMTI1の場合 ----
                    Case "ACPDispMTI1"

                        '暖房計算
                        If (piCalc = 2) Then

                            .lblPlanHh(0).Text = ""
                            .lblPlanHh(1).Text = ""
                            .txtPlanK(2).Text = ""
                            .txtPlanK(3).Text = ""
                            .txtPlanK(2).Enabled = False
                            .txtPlanK(3).Enabled = False
                            .lblSenGs(0).Text = ""
                            .lblSenGs(1).Text = ""
                            .lblSenGs2.Text = ""
                            .chkKashitsu.Enabled = False
                            .lblPlanDBi(1).Text = ""
                            .lblPlanWBi(1).Text = ""

                        ElseIf (piCalc = 3) Then
                            .lblPlanHc(0).Text = ""
                            .lblPlanHc(1).Text = ""
                            .txtPlanK(0).Text = ""
                            .txtPlanK(1).Text = ""
                            .txtPlanK(0).Enabled = False
                            .txtPlanK(1).Enabled = False
                            '2016/04/05
                            '・火なし冷房時,未選択
                            '・運転パターン「冷暖」,未選択
                            '上記の場合、日平均外気(暖房時)使用するため、表示する
                            .lblPlanDBi(0).Text = ""
                            .lblPlanWBi(0).Text = ""
                        End If

                    '---- ACPDispMTI2の場合 ----
                    Case "ACPDispMTI2"

                        '暖房計算
                        If (piCalc = 2) Then
                            ' As on frmMACPMIn, the MTI2 case has no cooling action, so piCalc 3
                            ' returns the tab untouched.
                            .cboKasitsuki.Enabled = False
                            .imnKasitsuki(0).Enabled = False
                            .imnKasitsuki(1).Enabled = False

                        End If

                    '---- ACPDispMTI3の場合 ----
                    Case "ACPDispMTI3"

                        '暖房計算
                        If (piCalc = 2) Then

                            ' The control names and indices here match the frmMACPMIn MTI3 case
                            ' one for one.
                            .lblHhi.Text = ""
                            .lblHhi1.Text = ""
                            .lblRevDBi(1).Text = ""
                            .lblRevWBi(1).Text = ""
                            .lblRevH.Text = ""
                            .lblrHh(0).Text = ""
                            .lblrHh(1).Text = ""

                            Call SetColor_.SetCOLOR(2, .lblrHh(1))

                            .lblrHh(2).Text = ""

                        ElseIf (piCalc = 3) Then

                            .lblHci.Text = ""
                            .lblHci1.Text = ""
                            .lblRevDBi(0).Text = ""
                            .lblRevWBi(0).Text = ""
                            .lblRevC.Text = ""
                            .lblrHc(0).Text = ""
                            .lblrHc(1).Text = ""

                            Call SetColor_.SetCOLOR(2, .lblrHc(1))

                            .lblrHc(2).Text = ""
                        End If

                    '---- ACPDispMTI4の場合 ----
                    Case "ACPDispMTI4"

                        '暖房計算
                        If (piCalc = 2) Then

                            ' Heating clears temperature labels 2 and 3, cooling clears 0 and 1,
                            ' as on the other MTI screen.
                            .lblCalcOndo(2).Text = ""
                            .lblCalcOndo(3).Text = ""

                        ElseIf (piCalc = 3) Then

                            .lblCalcOndo(0).Text = ""
                            .lblCalcOndo(1).Text = ""

                        End If
                    '---- その他 ----
                    Case Else
                End Select
            End With

            '---- MTI-5ACの場合 ----
        ElseIf poForm Is My.Forms.m_frmMACPMOut Then

            Dim m_frmMACPMOutIns As frmMACPMOut
            m_frmMACPMOutIns = CType(poForm, frmMACPMOut)
            ' frmMACPMOut uses its own MTO names. The ACPDispMTO4 case is present but empty, so
            ' for that name nothing changes.
            With m_frmMACPMOutIns

                '---- チェック：使用するフォーム関数か？ ----
                Select Case pcFunc


                    '---- ACPDispMTO1の場合 ----
                    Case "ACPDispMTO1"

                        '暖房計算
                        If (piCalc = 2) Then
                            ' Heating clears load labels and empties and disables coefficient
                            ' boxes 2 and 3. Instead of humidifier items it hides the index-1 gas
                            ' image button, and the cooling branch hides index 0 of the same
                            ' array.
                            .lblPlanHh(0).Text = ""
                            .lblPlanHh(1).Text = ""
                            .txtPlanK(2).Text = ""
                            .txtPlanK(3).Text = ""
                            .txtPlanK(2).Enabled = False
                            .txtPlanK(3).Enabled = False


                            '省エネ基準 現場熱源使用時の空調機（適用除外）
                            .imnGAS_N(1).Visible = False

                        ElseIf (piCalc = 3) Then
                            .lblPlanHc(0).Text = ""
                            .lblPlanHc(1).Text = ""
                            .txtPlanK(0).Text = ""
                            .txtPlanK(1).Text = ""
                            .txtPlanK(0).Enabled = False
                            .txtPlanK(1).Enabled = False


                            '省エネ基準 現場熱源使用時の空調機（適用除外）
                            .imnGAS_N(0).Visible = False

                        End If

                    '---- ACPDispMTO2の場合 ----
                    Case "ACPDispMTO2"

                        '暖房計算
                        If (piCalc = 2) Then

                            ' The ACPDispMTO2 split matches the MTI4 cases, except that cooling
                            ' also hides the outdoor-air hour combo.
                            .lblCalcOndo(2).Text = ""
                            .lblCalcOndo(3).Text = ""

                        ElseIf (piCalc = 3) Then

                            .lblCalcOndo(0).Text = ""
                            .lblCalcOndo(1).Text = ""
                            ' Hidden only for cooling, as in AHPP4Disp on the AHP form.
                            .cboOAHour.Visible = False

                        End If

                    '---- ACPDispMTO3,4の場合 ----
                    Case "ACPDispMTO3"

                        '暖房計算
                        If (piCalc = 2) Then

                            ' ACPDispMTO3 heating blanks the odd-numbered pairs of the result
                            ' arrays (lblDecide 2, 3, 6 and 7, lblrH 1) and the heating input
                            ' labels; cooling blanks the even-numbered ones (lblDecide 0, 1, 4 and
                            ' 5, lblrH 0).
                            .lblRevh(0).Text = ""
                            .lblRevh(1).Text = ""
                            .lblHho1(0).Text = ""
                            .lblHho1(1).Text = ""
                            .lblDecide(2).Text = ""

                            ' Each pair of lblDecide labels gets SetColor_ with 2 on its first
                            ' member, here 2 and 6 for heating.
                            Call SetColor_.SetCOLOR(2, .lblDecide(2))
                            .lblDecide(3).Text = ""
                            .lblrH(1).Text = ""
                            .lblHhi4(0).Text = ""
                            .lblHhi4(1).Text = ""

                            .lblDecide(6).Text = ""

                            Call SetColor_.SetCOLOR(2, .lblDecide(6))

                            .lblDecide(7).Text = ""

                            ' The third row of heating items (lblrH 3, lblHhi4 2, lblDecide 16 and
                            ' 17) is hidden instead of blanked. lblDecide(16) is then recolored
                            ' although it is already hidden, so its color only shows if other code
                            ' makes it visible again.
                            .lblrH(3).Visible = False
                            .lblHhi4(2).Visible = False
                            .lblDecide(16).Visible = False
                            .lblDecide(17).Visible = False
                            Call SetColor_.SetCOLOR(2, .lblDecide(16))
                        ElseIf (piCalc = 3) Then

                            ' Cooling mirrors the heating branch on the lower indices, ending with
                            ' lblrH 2, lblHci4 2 and lblDecide 14 and 15 hidden and 14 recolored.
                            .lblRevc(0).Text = ""
                            .lblRevc(1).Text = ""
                            .lblHco1(0).Text = ""
                            .lblHco1(1).Text = ""
                            .lblDecide(0).Text = ""
                            Call SetColor_.SetCOLOR(2, .lblDecide(0))
                            .lblDecide(1).Text = ""
                            .lblrH(0).Text = ""
                            .lblHci4(0).Text = ""
                            .lblHci4(1).Text = ""

                            .lblDecide(4).Text = ""
                            Call SetColor_.SetCOLOR(2, .lblDecide(4))
                            .lblDecide(5).Text = ""

                            ' These four cooling controls are hidden, not cleared, as their
                            ' heating counterparts 3, 2, 16 and 17 are.
                            .lblrH(2).Visible = False
                            .lblHci4(2).Visible = False
                            .lblDecide(14).Visible = False
                            .lblDecide(15).Visible = False
                            Call SetColor_.SetCOLOR(2, .lblDecide(14))
                        End If

                    '---- AHPP5, AHPP6の場合 ----
                    Case "ACPDispMTO4"


                    '---- その他 ----
                    Case Else

                End Select
            End With

        ElseIf poForm Is My.Forms.m_frmMACU Then
            Dim m_frmMACUIns As frmMACU
            m_frmMACUIns = CType(poForm, frmMACU)
            ' On frmMACU both the plain and the C-suffixed tab names take the same branch, and
            ' there is no Case Else, so any other name falls through with no change.
            With m_frmMACUIns

                Select Case pcFunc

                    '---- 計算実行 - DispTab4の場合 ----
                    Case "DispTab4", "DispTab4C"

                        ' piSyurui 1 skips the whole tab. For example, piSyurui 1 with piCalc 2
                        ' leaves the outdoor-air tab as it is, while the default -1 with piCalc 2
                        ' blanks the heating items below.
                        If (piSyurui <> 1) Then
                            If (piCalc = 2) Then
                                '2016/04/05
                                '・「外気」タブだったら「外気」タブの内容
                                '■外気
                                '①外気負荷
                                .lblPlanHh.Text = ""
                                '②アフターヒーター再熱or再加熱負荷
                                .txtPlanK4(1).Text = ""
                                ' The after-heater box, its indoor-temperature combo and its label
                                ' are hidden together with the cleared value, index 1 for heating
                                ' and index 0 for cooling.
                                .txtPlanK4(1).Visible = False
                                .cboPlanInOndo(1).Visible = False
                                .lblKeisan(10).Visible = False
                                '③必要加湿器能力
                                .lblPlanOnsuidt.Visible = False
                                .lblKeisan(16).Visible = False
                                '④年間運転時間に対する①～③以外の外気負荷低減対策
                                .lblPlanDBi(1).Text = "...."
                                ' Unlike the other forms so far, this form fills the outdoor
                                ' dry-bulb and wet-bulb labels with the placeholder "...." rather
                                ' than an empty string; index 1 is heating and index 0 is cooling.
                                .lblPlanWBi(1).Text = "...."

                            ElseIf (piCalc = 3) Then
                                '2016/04/06
                                '・「外気」タブだったら「外気」タブの内容
                                '■外気
                                '①外気負荷
                                .lblPlanHc.Text = ""
                                '②アフターヒーター再熱or再加熱負荷
                                .txtPlanK4(0).Text = ""
                                ' In cooling, the after-heater box, its combo and its label at
                                ' index 0 are hidden, as the heating branch hides those at index
                                ' 1.
                                .txtPlanK4(0).Visible = False
                                .cboPlanInOndo(0).Visible = False
                                .lblKeisan(9).Visible = False
                                '③必要加湿器能力
                                .txtPlanReisuidt.Visible = False
                                .lblKeisan(15).Visible = False
                                '④年間運転時間に対する①～③以外の外気負荷低減対策
                                .lblPlanDBi(0).Text = "...."
                                .lblPlanWBi(0).Text = "...."

                            End If
                        End If

                    ' 計算実行 - DispTab5の場合
                    Case "DispTab5", "DispTab5C"

                        ' The same piSyurui test as the DispTab4 case: value 1 skips the tab and
                        ' any other value, including the default -1, lets it be filled with
                        ' placeholders.
                        If (piSyurui <> 1) Then

                            '暖房計算
                            If (piCalc = 2) Then

                                ' Capacity is set to "0" and the corrected-value labels get fixed
                                ' placeholder text instead of being emptied. Heating uses the odd
                                ' indices 1, 3 and 5 of these arrays and cooling uses 0, 2 and 4.
                                .lblSenNouryoku(1).Text = "0"
                                .lblSenRevW(1).Text = "加熱         ...."
                                .lblSenRevA(1).Text = "加熱         ...."

                                .lblSenNouryoku(3).Text = "加熱能力＝      　    　    　      "
                                .lblSenHosei(1).Text = "....."
                                .lblSenHosei(5).Text = "≧"

                                ' The comparison label at index 5 is recolored through SetColor_
                                ' with 2 between setting its sign and the next placeholder;
                                ' cooling does the same on index 4.
                                Call SetColor_.SetCOLOR(2, .lblSenHosei(5))

                                .lblSenHosei(3).Text = "....."

                                .lblSenGs(0).Text = ""
                                .lblSenGs(1).Text = ""
                                ' Only the heating branch writes the humidification-heat
                                ' placeholder and clears the humidifier result labels; the cooling
                                ' branch writes the reheat placeholder instead.
                                .lblSenKashitsuNetsu.Text = "------"
                                .lblSenGT.Text = ""
                                .lblYukouKashitsu.Text = ""

                            ElseIf (piCalc = 3) Then
                                .lblSenNouryoku(0).Text = "0"
                                .lblSenRevW(0).Text = "冷却         ...."
                                .lblSenRevA(0).Text = "冷却         ...."

                                .lblSenNouryoku(2).Text = "冷却能力＝      　    　    　      "
                                .lblSenHosei(0).Text = "....."
                                .lblSenHosei(4).Text = "≧"

                                Call SetColor_.SetCOLOR(2, .lblSenHosei(4))
                                .lblSenHosei(2).Text = "....."

                                ' This reheat placeholder is the only cooling-only item; the
                                ' cooling branch leaves the humidification labels unchanged.
                                .lblSenSainetsu.Text = "------"

                            End If

                        End If

                End Select

            End With
        ElseIf poForm Is My.Forms.m_frmMDCU Then
            Dim m_frmMDCUIns As frmMDCU
            m_frmMDCUIns = CType(poForm, frmMDCU)
            ' frmMDCU matches only the plain tab names, not the C-suffixed ones, and has no
            ' piSyurui test, so its tabs are cleared whatever piSyurui is.
            With m_frmMDCUIns
                Select Case pcFunc
                    Case "DispTab4"
                        '暖房計算
                        If (piCalc = 2) Then
                            ' Heating hides the humidifier capacity label and its caption, clears
                            ' and hides after-heater box 1, puts placeholders in the index-1
                            ' outdoor labels and the single number-7 pair, and clears the sensor
                            ' labels.
                            .lblPlanHh.Text = ""
                            .lblPlanOnsuidt.Visible = False
                            .lblKeisan(16).Visible = False
                            .txtPlanK4(1).Text = ""
                            .txtPlanK4(1).Visible = False
                            .lblPlanDBi(1).Text = "...."
                            .lblPlanWBi(1).Text = "...."
                            .lblSenGs(0).Text = ""
                            .lblSenGs(1).Text = ""
                            .lblSenGT.Text = ""

                            .lblPlanDBi7.Text = "...."
                            .lblPlanWBi7.Text = "...."

                        ElseIf (piCalc = 3) Then
                            ' Cooling hides the reheat water item and its caption, clears and
                            ' hides after-heater box 0, and fills only the index-0 outdoor pair
                            ' with placeholders.
                            .lblPlanHc.Text = ""
                            .txtPlanK4(0).Text = ""
                            .txtPlanK4(0).Visible = False
                            .txtPlanReisuidt.Visible = False
                            .lblKeisan(15).Visible = False
                            .lblPlanDBi(0).Text = "...."
                            .lblPlanWBi(0).Text = "...."
                        End If

                    Case "DispTab5"
                        '暖房計算
                        If (piCalc = 2) Then

                            ' DispTab5 works on the r-suffixed copies of the DispTab4 controls and
                            ' on the separately numbered dry-bulb and wet-bulb labels: 3 and 5 for
                            ' heating, 2 and 4 for cooling.
                            .lblPlanHhr.Text = ""
                            .lblPlanOnsuidtr.Visible = False
                            .Label16.Visible = False
                            .txtPlanhK4r.Text = ""
                            .txtPlanhK4r.Visible = False
                            .lblPlanDBi3.Text = "...."
                            .lblPlanWBi3.Text = "...."

                            .lblPlanDBi5.Text = "...."
                            .lblPlanWBi5.Text = "...."

                        ElseIf (piCalc = 3) Then
                            ' Cooling clears the cooling box and hides it together with the reheat
                            ' water item and its caption, then fills labels 2 and 4 with
                            ' placeholders.
                            .lblPlanHcr.Text = ""
                            .txtPlancK4r.Text = ""
                            .txtPlancK4r.Visible = False
                            .txtPlanReisuidtr.Visible = False
                            .Label17.Visible = False
                            .lblPlanDBi2.Text = "...."
                            .lblPlanWBi2.Text = "...."

                            .lblPlanDBi4.Text = "...."
                            .lblPlanWBi4.Text = "...."
                        End If
                End Select
            End With
        ElseIf poForm Is My.Forms.m_frmMSDU Then
            Dim m_frmMSDUIns As frmMSDU
            m_frmMSDUIns = CType(poForm, frmMSDU)
            ' frmMSDU has the same DispTab4 and DispTab5 cases as frmMDCU with a few more
            ' controls, plus a DispTab7 case that only acts for heating.
            With m_frmMSDUIns
                Select Case pcFunc
                    Case "DispTab4"
                        '暖房計算
                        If (piCalc = 2) Then
                            .lblPlanHh.Text = ""
                            .lblPlanOnsuidt.Visible = False
                            .lblKeisan(16).Visible = False
                            .txtPlanK4(1).Text = ""
                            .txtPlanK4(1).Visible = False
                            .lblPlanDBi(1).Text = "...."
                            .lblPlanWBi(1).Text = "...."
                            .lblSenGs(0).Text = ""
                            .lblSenGs(1).Text = ""
                            .lblSenGT.Text = ""

                            ' The extra pair of placeholders is reached through the
                            ' underscore-named fields: number 7 for heating and number 6 for
                            ' cooling.
                            ._lblPlanDBi_7.Text = "...."
                            ._lblPlanWBi_7.Text = "...."
                        ElseIf (piCalc = 3) Then
                            .lblPlanHc.Text = ""
                            .txtPlanK4(0).Text = ""
                            .txtPlanK4(0).Visible = False
                            .txtPlanReisuidt.Visible = False
                            .lblKeisan(15).Visible = False
                            .lblPlanDBi(0).Text = "...."
                            .lblPlanWBi(0).Text = "...."

                            ._lblPlanDBi_6.Text = "...."
                            ._lblPlanWBi_6.Text = "...."
                        End If
                    Case "DispTab5"
                        '暖房計算
                        If (piCalc = 2) Then

                            ' On this form the heating branch of DispTab5 hides the humidifier and
                            ' water items, their labels and the picture box, and clears and hides
                            ' the heating box, without clearing lblPlanHhr.
                            .lblPlanOnsuidtr.Visible = False
                            .Label19.Visible = False
                            .Label29.Visible = False
                            .PictureBox2.Visible = False
                            .lblPlanWaterr.Visible = False
                            .Label16.Visible = False
                            .txtPlanReisuidtr.Visible = False
                            .txtPlanhK4r.Text = ""
                            .txtPlanhK4r.Visible = False

                            .lblPlanDBi3.Text = "...."
                            .lblPlanWBi3.Text = "...."

                            .lblPlanDBi5.Text = "...."
                            .lblPlanWBi5.Text = "...."

                        ElseIf (piCalc = 3) Then
                            ' Cooling clears and hides the cooling box and its caption, then fills
                            ' labels 2 and 4 with placeholders.
                            .lblPlanHcr.Text = ""
                            .txtPlancK4r.Text = ""
                            .txtPlancK4r.Visible = False
                            .Label17.Visible = False

                            .lblPlanDBi2.Text = "...."
                            .lblPlanWBi2.Text = "...."

                            .lblPlanDBi4.Text = "...."
                            .lblPlanWBi4.Text = "...."
                        End If
                    Case "DispTab7"

                        '暖房計算
                        If (piCalc = 2) Then
                            ' For DispTab7 the whole panel is hidden in the heating case; piCalc 3
                            ' leaves the tab unchanged.
                            .Panel7.Visible = False
                        End If
                End Select
            End With
        ElseIf poForm Is My.Forms.m_frmMInpRoom Then
            Dim m_frmMInpRoomIns As frmMInpRoom
            m_frmMInpRoomIns = CType(poForm, frmMInpRoom)
            ' frmMInpRoom shows its details in spreadsheet sheets, so whole cell ranges are
            ' blanked instead of single labels.
            With m_frmMInpRoomIns
                Select Case pcFunc

                    Case "Disp_ACPDetails"
                        If (piCalc = 2) Then
                            ' Each range runs from row index 4 down to the last row, so the rows
                            ' above index 4 keep their contents. With RowCount 10, rows 4 to 9 of
                            ' column 3 and of columns 9 and 10 are cleared for heating.
                            .spdACPDetails_Sheet1.Cells.Get(4, 3, .spdACPDetails_Sheet1.RowCount - 1, 3).Text = ""
                            .spdACPDetails_Sheet1.Cells.Get(4, 9, .spdACPDetails_Sheet1.RowCount - 1, 10).Text = ""
                        ElseIf (piCalc = 3) Then
                            ' Cooling clears columns 7 and 8 over the same rows, leaving the
                            ' heating columns as they are.
                            .spdACPDetails_Sheet1.Cells.Get(4, 7, .spdACPDetails_Sheet1.RowCount - 1, 8).Text = ""
                        End If

                    Case "Disp_ACPMDetails"
                        If (piCalc = 2) Then
                            ' The ACPM sheet has no single-column range: heating clears columns 8
                            ' and 9 and cooling clears 6 and 7, from row 4 to the last row.
                            .spdACPMDetails_Sheet1.Cells.Get(4, 8, .spdACPMDetails_Sheet1.RowCount - 1, 9).Text = ""
                        ElseIf (piCalc = 3) Then
                            .spdACPMDetails_Sheet1.Cells.Get(4, 6, .spdACPMDetails_Sheet1.RowCount - 1, 7).Text = ""
                        End If

                    Case "Disp_FCUDetails"
                        If (piCalc = 2) Then
                            ' The FCU sheet clears heating columns 10 and 13 one column at a time;
                            ' cooling clears columns 8 to 9 and 11 to 12.
                            .spdFCUDetails_Sheet1.Cells.Get(4, 10, .spdFCUDetails_Sheet1.RowCount - 1, 10).Text = ""
                            .spdFCUDetails_Sheet1.Cells.Get(4, 13, .spdFCUDetails_Sheet1.RowCount - 1, 13).Text = ""
                            ' Besides the cells, heating hides FCU labels 1 and 5 and
                            ' water-temperature combo 1, and cooling hides labels 0 and 4 and
                            ' combo 0.
                            .lblFcu(1).Visible = False
                            .cboSuion(1).Visible = False
                            .lblFcu(5).Visible = False
                        ElseIf (piCalc = 3) Then
                            .spdFCUDetails_Sheet1.Cells.Get(4, 8, .spdFCUDetails_Sheet1.RowCount - 1, 9).Text = ""
                            .spdFCUDetails_Sheet1.Cells.Get(4, 11, .spdFCUDetails_Sheet1.RowCount - 1, 12).Text = ""
                            .lblFcu(0).Visible = False
                            .cboSuion(0).Visible = False
                            .lblFcu(4).Visible = False
                        End If

                End Select
            End With
        Else
            '---- この関数を使用するのはAHPだけ ----
        End If

        ' Reached after every branch, including an unmatched form, so each trace entry gets its
        ' exit.
        GBLDebugTrace.ZZExit("gDisableDispByCalc")

    End Sub

#Enable Warning BC42105 ' 関数は値を返しませんでした

End Module
