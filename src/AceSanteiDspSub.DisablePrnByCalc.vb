Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.CalcEngine
Imports FarPoint.Win

Partial Module AceSanteiDspSub
    '       ***************************************************************************************
    '       *  機能       : 印刷対象数値を無効にする処理
    '       *  返り値     : 無し
    '       *  機能説明   : 
    '       *  備考       :
    '       ***************************************************************************************
    Public Sub gDisablePrnByCalc(ByVal piCalc As Short, Optional ByVal plSyukei As Integer = -1)

        ' Blanks the report fields that do not apply to calculation mode piCalc, for the form
        ' named by GBLPrintingFormName. On every listed layout, piCalc = 2 empties one group of
        ' fields and piCalc = 3 empties the other. Any other piCalc value clears nothing, unless
        ' plSyukei is 20101 on a layout whose test includes it. A form name with no matching Case
        ' leaves every field unchanged, since there is no Case Else. Each clear writes an empty
        ' string over the field. So this must run after the fields are filled and before the form
        ' is printed, or a value written later would show again. There is no Try/Finally, so the
        ' ZZExit trace is reached only when every field call returns normally.
        GBLDebugTrace.ZZEnt("gDisablePrnByCalc")
        '無効にするセルを変数指定？
        Dim CoReport As COReportClass
        ' CoReport is only a local reference to the shared report object GBLCoRep. Every field
        ' cleared through it is cleared on that shared object.
        CoReport = GBLCoRep
        ' i and k only build field-name suffixes up to 11, well inside the Short range.
        Dim i As Short
        ' k is read only by the inner loop of the NM9 Case. Every other Case passes literal field
        ' names, and only the M9 and NM9 Cases also use i.
        Dim k As Short
        ' The form name decides which field names exist, and the same name can sit in different
        ' groups on different layouts. For example, E2 is cleared with the piCalc = 3 or plSyukei
        ' = 20101 group on the M12 and NM12 forms, but with the piCalc = 2 group on NM26, M23,
        ' NM27, M26, NM29 and M28. Check the target layout before copying a field list from one
        ' Case to another.
        Select Case GBLPrintingFormName
            ' Each Case compares the whole form name, extension included, against the strings
            ' listed. A Case line with several names runs the same two blocks for each of them,
            ' and only the first matching Case runs.
            Case "M9.CFX"

                ' This routine never clears TOTAL7 or TOTAL8 on M9. piCalc = 2 takes TOTAL9 and
                ' TOTAL10, and the other group takes TOTAL1 to TOTAL6.
                If piCalc = 2 Then '2004.05.11
                    ' CStr of a Short adds no leading zero, so i = 9 builds "TOTAL9", not
                    ' "TOTAL09".
                    For i = 9 To 10
                        ' With i = 9 and then i = 10, this makes two calls, "TOTAL9" and
                        ' "TOTAL10". Changing these bounds changes which TOTAL fields the piCalc =
                        ' 2 group blanks on M9 only, since NM9 has its own loop.
                        Call CoReport.ISEC_CoPrintDataField("TOTAL" & CStr(i), "")
                    Next i
                    ' SHF2 and ONDOSA are blanked with the piCalc = 2 group on both M9 and NM9.
                    ' The plain SHF name goes with the other group on both. So piCalc = 2 on M9
                    ' makes four calls in all.
                    Call CoReport.ISEC_CoPrintDataField("SHF2", "")
                    Call CoReport.ISEC_CoPrintDataField("ONDOSA", "")
                End If

                ' plSyukei defaults to -1, so unless a caller passes 20101 this group is cleared
                ' only for piCalc = 3. The two If tests are separate, not ElseIf. With piCalc = 2
                ' and plSyukei = 20101, both groups of this layout are blanked. VB Or evaluates
                ' both comparisons here, which is harmless since neither has side effects.
                If plSyukei = 20101 Or piCalc = 3 Then

                    '↓↓↓2014/09/17 ここから↓↓↓
                    For i = 1 To 4
                        ' MAX1 to MAX4 appear only on M9, and the NM9 Case passes no MAX names.
                        ' Worked count for M9: piCalc = 3 makes 4 MAX, 6 TOTAL, 1 SHF and 2 KATEI
                        ' calls, 13 in all. With piCalc = 2 and plSyukei = 20101 both groups run,
                        ' for 4 + 13 = 17 calls.
                        Call CoReport.ISEC_CoPrintDataField("MAX" & CStr(i), "")
                    Next i
                    '↑↑↑2014/09/17 ここまで↑↑↑

                    For i = 1 To 6
                        ' i runs from 1 to 6, so this group passes TOTAL1 through TOTAL6. When
                        ' both tests are true, M9 can have TOTAL1 to TOTAL6, TOTAL9 and TOTAL10
                        ' blanked in one call of this routine.
                        Call CoReport.ISEC_CoPrintDataField("TOTAL" & CStr(i), "")
                    Next i

                    ' SHF is also blanked in the second group of the NM9, NM12, NM12 D, NM12-7 and
                    ' NM10 Cases.
                    Call CoReport.ISEC_CoPrintDataField("SHF", "")
                    ' KATEI1 and KATEI2 follow SHF on both M9 and NM9, so both Cases end their
                    ' second group with the same three calls.
                    For i = 1 To 2
                        Call CoReport.ISEC_CoPrintDataField("KATEI" & CStr(i), "")
                    Next i
                End If

            ' NM9 and NM9-1 share one Case, so any change to these lists applies to both forms.
            Case "NM9.CFX", "NM9-1.CFX"

                ' NM9's first group has the same shape as M9's: a TOTAL loop, then SHF2 and
                ' ONDOSA. Only the loop bounds differ. A new NM9 name must be added here and not
                ' to the M9 Case.
                If piCalc = 2 Then '2004.05.11
                    ' NM9 uses TOTAL8 to TOTAL11 for the piCalc = 2 group, not the TOTAL9 and
                    ' TOTAL10 used on M9.
                    For i = 8 To 11
                        ' i goes 8, 9, 10, 11, giving four calls: "TOTAL8", "TOTAL9", "TOTAL10"
                        ' and "TOTAL11". After Next, i holds 12, but each later For statement sets
                        ' i again before reading it, so no value carries from one loop to the
                        ' next.
                        Call CoReport.ISEC_CoPrintDataField("TOTAL" & CStr(i), "")
                    Next i
                    Call CoReport.ISEC_CoPrintDataField("SHF2", "")
                    Call CoReport.ISEC_CoPrintDataField("ONDOSA", "")
                End If

                ' Worked count for NM9: piCalc = 2 alone makes 6 calls (4 TOTAL, SHF2, ONDOSA).
                ' piCalc = 3 makes 20 (16 hyphenated TOTAL, TOTAL5, SHF, KATEI1, KATEI2). piCalc =
                ' 2 with plSyukei = 20101 makes all 26.
                If plSyukei = 20101 Or piCalc = 3 Then

                    ' The nested loops build 16 names, TOTAL1-1 through TOTAL4-4, with i as the
                    ' first number and k as the second. For example, i = 2 and k = 3 give
                    ' "TOTAL2-3". TOTAL5 has no hyphenated form, so it is cleared on its own
                    ' below.
                    For i = 1 To 4
                        ' k starts again at 1 on each pass of i. So the calls come in the order
                        ' TOTAL1-1, TOTAL1-2, TOTAL1-3, TOTAL1-4, then TOTAL2-1, and so on up to
                        ' TOTAL4-4.
                        For k = 1 To 4
                            ' The hyphen is a literal character, not a subtraction. The whole
                            ' argument is joined with &, so i = 4 and k = 1 give the string
                            ' "TOTAL4-1", never a number.
                            Call CoReport.ISEC_CoPrintDataField("TOTAL" & CStr(i) & "-" & CStr(k), "")
                        Next k
                    Next i

                    ' Neither group on NM9 passes plain TOTAL1 to TOTAL4, TOTAL6 or TOTAL7. This
                    ' routine leaves those names as they are for every piCalc.
                    Call CoReport.ISEC_CoPrintDataField("TOTAL5", "")

                    Call CoReport.ISEC_CoPrintDataField("SHF", "")
                    For i = 1 To 2
                        Call CoReport.ISEC_CoPrintDataField("KATEI" & CStr(i), "")
                    Next i
                End If

            ' All six M12 forms share these lists. Here I2 and J2 go with the piCalc = 2 group,
            ' while E2 to H2 go with the other group.
            Case "M12-1.CFX", "M12-2.CFX", "M12-3.CFX", "M12-4.CFX", "M12-5.CFX", "M12-6.CFX"

                ' M12's piCalc = 2 group makes eight calls and its other group makes six. No M12
                ' name ends in H or C as on NM12, and no SHF name is passed here.
                If piCalc = 2 Then

                    ' I1 and J1 are the only 1-suffixed names in this group. K2, L2, M2 and N2 are
                    ' blanked without any K1 to N1 counterpart.
                    Call CoReport.ISEC_CoPrintDataField("I1", "")
                    Call CoReport.ISEC_CoPrintDataField("J1", "")

                    Call CoReport.ISEC_CoPrintDataField("I2", "")
                    Call CoReport.ISEC_CoPrintDataField("J2", "")
                    ' K2 and N2 are blanked here on M12. The NM12 and NM10 Cases pass only I2, J2,
                    ' L2 and M2 from this range, and never K2 or N2.
                    Call CoReport.ISEC_CoPrintDataField("K2", "")
                    Call CoReport.ISEC_CoPrintDataField("L2", "")
                    Call CoReport.ISEC_CoPrintDataField("M2", "")
                    Call CoReport.ISEC_CoPrintDataField("N2", "")
                End If

                ' Worked example: piCalc = 3 on M12-4 blanks E2, F2, G1, H1, G2 and H2 and leaves
                ' I1 to N2 as they are. piCalc = 1 leaves all fourteen names as they are, unless
                ' plSyukei is 20101, in which case only these six are blanked.
                If plSyukei = 20101 Or piCalc = 3 Then

                    Call CoReport.ISEC_CoPrintDataField("E2", "")
                    Call CoReport.ISEC_CoPrintDataField("F2", "")

                    ' G1 and H1 are paired here with G2 and H2. E2 and F2 above have no 1-suffixed
                    ' partner in this group.
                    Call CoReport.ISEC_CoPrintDataField("G1", "")
                    Call CoReport.ISEC_CoPrintDataField("H1", "")
                    Call CoReport.ISEC_CoPrintDataField("G2", "")
                    Call CoReport.ISEC_CoPrintDataField("H2", "")
                End If

                '****TH2****

            Case "NM12-1.CFX", "NM12-2.CFX", "NM12-3.CFX", "NM12-4.CFX", "NM12-5.CFX", "NM12-6.CFX"

                ' All six NM12 forms share these lists. The D forms have their own Case below, and
                ' their lists differ.
                If piCalc = 2 Then '2004.05.11

                    ' NM12's piCalc = 2 group makes 18 calls and its other group makes 19. Most
                    ' names here end in H and have a counterpart ending in C in the other group,
                    ' such as T1H with T1C and DTH with DTC.
                    Call CoReport.ISEC_CoPrintDataField("T1H", "")
                    Call CoReport.ISEC_CoPrintDataField("X1H", "")

                    Call CoReport.ISEC_CoPrintDataField("T2H", "")
                    Call CoReport.ISEC_CoPrintDataField("X2H", "")
                    Call CoReport.ISEC_CoPrintDataField("H1H", "")
                    Call CoReport.ISEC_CoPrintDataField("H2H", "")

                    Call CoReport.ISEC_CoPrintDataField("DTH", "")
                    ' T5H has no T5C partner. The other group blanks T4C instead, and no T4H is
                    ' passed here. Match names one by one, not by pattern, when editing either
                    ' list.
                    Call CoReport.ISEC_CoPrintDataField("T5H", "")

                    ' M2, I2, J2 and L2 go with the piCalc = 2 group on every NM12 and NM10 layout
                    ' except NM12-7, which drops L2. E2 and F2 go with the other group, and on the
                    ' six forms of this Case G2 and H2 do too.
                    Call CoReport.ISEC_CoPrintDataField("M2", "")
                    Call CoReport.ISEC_CoPrintDataField("I2", "")
                    Call CoReport.ISEC_CoPrintDataField("J2", "")

                    '↓2014/12/09 営業所様対応>>>
                    Call CoReport.ISEC_CoPrintDataField("DBH3", "")
                    ' DBH and WBH names are blanked in pairs with the same number, 3, 4 and 5. The
                    ' other group passes the matching DBC and WBC pairs.
                    Call CoReport.ISEC_CoPrintDataField("WBH3", "")

                    Call CoReport.ISEC_CoPrintDataField("DBH4", "")
                    Call CoReport.ISEC_CoPrintDataField("WBH4", "")

                    Call CoReport.ISEC_CoPrintDataField("DBH5", "")
                    Call CoReport.ISEC_CoPrintDataField("WBH5", "")
                    '↑2014/12/09 営業所様対応<<<

                    Call CoReport.ISEC_CoPrintDataField("L2", "")

                End If

                ' Worked example: on NM12-3 with piCalc = 2 and plSyukei = 20101, this group runs
                ' as well as the one above. All 37 names are blanked, 18 plus 19.
                If plSyukei = 20101 Or piCalc = 3 Then
                    ' On the NM12 layouts SHF is blanked only in this second group. Unlike M9 and
                    ' NM9, the first group here passes no SHF2.
                    Call CoReport.ISEC_CoPrintDataField("SHF", "")

                    Call CoReport.ISEC_CoPrintDataField("T1C", "")
                    Call CoReport.ISEC_CoPrintDataField("X1C", "")

                    Call CoReport.ISEC_CoPrintDataField("T2C", "")
                    Call CoReport.ISEC_CoPrintDataField("X2C", "")
                    Call CoReport.ISEC_CoPrintDataField("H1C", "")
                    Call CoReport.ISEC_CoPrintDataField("H2C", "")

                    Call CoReport.ISEC_CoPrintDataField("T4C", "")
                    Call CoReport.ISEC_CoPrintDataField("DTC", "")

                    ' E2 to H2 are blanked here, while the piCalc = 2 group passes I2, J2, L2 and
                    ' M2 instead.
                    Call CoReport.ISEC_CoPrintDataField("E2", "")
                    Call CoReport.ISEC_CoPrintDataField("F2", "")
                    Call CoReport.ISEC_CoPrintDataField("G2", "")
                    Call CoReport.ISEC_CoPrintDataField("H2", "")

                    '↓2014/12/09 営業所様対応>>>
                    Call CoReport.ISEC_CoPrintDataField("DBC3", "")
                    ' The DBC3 to WBC5 pairs mirror the first group's DBH3 to WBH5 pairs number
                    ' for number. So on these six forms piCalc picks one set of three pairs or the
                    ' other.
                    Call CoReport.ISEC_CoPrintDataField("WBC3", "")

                    Call CoReport.ISEC_CoPrintDataField("DBC4", "")
                    Call CoReport.ISEC_CoPrintDataField("WBC4", "")

                    Call CoReport.ISEC_CoPrintDataField("DBC5", "")
                    Call CoReport.ISEC_CoPrintDataField("WBC5", "")
                    '↑2014/12/09 営業所様対応<<<

                End If

                '****TC2****

            Case "NM12-1D.CFX", "NM12-2D.CFX", "NM12-5D.CFX", "NM12-6D.CFX"

                ' Only the four D names listed reach this Case. A D-suffixed name not in the list
                ' matches no Case, so none of its fields change.
                If piCalc = 2 Then

                    ' These 18 calls are a separate copy of the NM12 list above, not a shared
                    ' call. A change made there does not reach the D forms.
                    Call CoReport.ISEC_CoPrintDataField("T1H", "")
                    Call CoReport.ISEC_CoPrintDataField("X1H", "")

                    Call CoReport.ISEC_CoPrintDataField("T2H", "")
                    Call CoReport.ISEC_CoPrintDataField("X2H", "")
                    Call CoReport.ISEC_CoPrintDataField("H1H", "")
                    Call CoReport.ISEC_CoPrintDataField("H2H", "")

                    Call CoReport.ISEC_CoPrintDataField("DTH", "")
                    Call CoReport.ISEC_CoPrintDataField("T5H", "")

                    Call CoReport.ISEC_CoPrintDataField("M2", "")
                    Call CoReport.ISEC_CoPrintDataField("I2", "")
                    Call CoReport.ISEC_CoPrintDataField("J2", "")

                    '↓2014/12/09 営業所様対応>>>
                    Call CoReport.ISEC_CoPrintDataField("DBH3", "")
                    Call CoReport.ISEC_CoPrintDataField("WBH3", "")

                    Call CoReport.ISEC_CoPrintDataField("DBH4", "")
                    Call CoReport.ISEC_CoPrintDataField("WBH4", "")

                    Call CoReport.ISEC_CoPrintDataField("DBH5", "")
                    Call CoReport.ISEC_CoPrintDataField("WBH5", "")
                    '↑2014/12/09 営業所様対応<<<

                    Call CoReport.ISEC_CoPrintDataField("L2", "")

                End If

                ' Compared with the NM12 forms, the D forms leave G2, H2, DBC5 and WBC5 out of
                ' this group. They add T1CD, X1CD and H1CD instead. The piCalc = 2 group is the
                ' same on both.
                If plSyukei = 20101 Or piCalc = 3 Then

                    ' With piCalc = 3 a D form gets 18 calls here, against 19 on the plain NM12
                    ' forms: four names are dropped and three CD names are added.
                    Call CoReport.ISEC_CoPrintDataField("SHF", "")

                    Call CoReport.ISEC_CoPrintDataField("T1C", "")
                    Call CoReport.ISEC_CoPrintDataField("X1C", "")

                    Call CoReport.ISEC_CoPrintDataField("T2C", "")
                    Call CoReport.ISEC_CoPrintDataField("X2C", "")
                    Call CoReport.ISEC_CoPrintDataField("H1C", "")
                    Call CoReport.ISEC_CoPrintDataField("H2C", "")

                    Call CoReport.ISEC_CoPrintDataField("T4C", "")
                    Call CoReport.ISEC_CoPrintDataField("DTC", "")

                    Call CoReport.ISEC_CoPrintDataField("E2", "")
                    Call CoReport.ISEC_CoPrintDataField("F2", "")

                    '↓2014/12/09 営業所様対応>>>
                    Call CoReport.ISEC_CoPrintDataField("DBC3", "")
                    Call CoReport.ISEC_CoPrintDataField("WBC3", "")

                    ' This is the last DBC and WBC pair on the D forms. Only the 3 and 4 pairs are
                    ' passed here, while the first group of this Case blanks DBH and WBH pairs 3,
                    ' 4 and 5.
                    Call CoReport.ISEC_CoPrintDataField("DBC4", "")
                    Call CoReport.ISEC_CoPrintDataField("WBC4", "")
                    '↑2014/12/09 営業所様対応<<<

                    Call CoReport.ISEC_CoPrintDataField("T1CD", "")
                    ' T1CD, X1CD and H1CD are passed only by this Case and only in this group. No
                    ' name ending in HD is passed in the first group.
                    Call CoReport.ISEC_CoPrintDataField("X1CD", "")
                    Call CoReport.ISEC_CoPrintDataField("H1CD", "")

                End If

                '****TC2****

            Case "NM12-7.CFX"
                ' NM12-7 adds H5H to this group and leaves out DBH5, WBH5 and L2, which the other
                ' NM12 forms clear.
                If piCalc = 2 Then

                    ' NM12-7 has its own Case, so none of the six-form NM12 list above reaches it.
                    ' Each of its two groups makes 16 calls.
                    Call CoReport.ISEC_CoPrintDataField("T1H", "")
                    Call CoReport.ISEC_CoPrintDataField("X1H", "")

                    Call CoReport.ISEC_CoPrintDataField("T2H", "")
                    Call CoReport.ISEC_CoPrintDataField("X2H", "")
                    Call CoReport.ISEC_CoPrintDataField("H1H", "")
                    Call CoReport.ISEC_CoPrintDataField("H2H", "")

                    Call CoReport.ISEC_CoPrintDataField("DTH", "")
                    Call CoReport.ISEC_CoPrintDataField("T5H", "")
                    ' H5H is passed only on NM12-7. It follows T5H, just as H4C in the other group
                    ' follows T4C.
                    Call CoReport.ISEC_CoPrintDataField("H5H", "")

                    Call CoReport.ISEC_CoPrintDataField("M2", "")
                    Call CoReport.ISEC_CoPrintDataField("I2", "")
                    Call CoReport.ISEC_CoPrintDataField("J2", "")

                    ' DBH3 to WBH4 are the only DBH and WBH names here. Both groups of NM12-7 stop
                    ' at the 4 pairs.
                    Call CoReport.ISEC_CoPrintDataField("DBH3", "")
                    Call CoReport.ISEC_CoPrintDataField("WBH3", "")
                    Call CoReport.ISEC_CoPrintDataField("DBH4", "")
                    Call CoReport.ISEC_CoPrintDataField("WBH4", "")

                End If

                ' NM12-7 adds H4C to this group and leaves out G2, H2, DBC5 and WBC5.
                If plSyukei = 20101 Or piCalc = 3 Then

                    ' Worked count: piCalc = 3 on NM12-7 makes 16 calls. They are SHF, the six T,
                    ' X and H names, T4C, H4C, DTC, E2, F2 and four DBC and WBC names.
                    Call CoReport.ISEC_CoPrintDataField("SHF", "")

                    Call CoReport.ISEC_CoPrintDataField("T1C", "")
                    Call CoReport.ISEC_CoPrintDataField("X1C", "")

                    Call CoReport.ISEC_CoPrintDataField("T2C", "")
                    Call CoReport.ISEC_CoPrintDataField("X2C", "")
                    Call CoReport.ISEC_CoPrintDataField("H1C", "")
                    Call CoReport.ISEC_CoPrintDataField("H2C", "")

                    Call CoReport.ISEC_CoPrintDataField("T4C", "")
                    ' H4C is passed only on NM12-7. The other NM12 Cases and NM10 blank T4C
                    ' without it.
                    Call CoReport.ISEC_CoPrintDataField("H4C", "")
                    Call CoReport.ISEC_CoPrintDataField("DTC", "")

                    Call CoReport.ISEC_CoPrintDataField("E2", "")
                    Call CoReport.ISEC_CoPrintDataField("F2", "")

                    Call CoReport.ISEC_CoPrintDataField("DBC3", "")
                    Call CoReport.ISEC_CoPrintDataField("WBC3", "")
                    Call CoReport.ISEC_CoPrintDataField("DBC4", "")
                    Call CoReport.ISEC_CoPrintDataField("WBC4", "")

                End If

                '****TC2****

                '****10番****
            Case "NM10.CFX"
                ' NM10 clears the same piCalc = 2 fields as the NM12 forms, plus DBH1 to WBH2,
                ' DBH3A and Dhho.
                If piCalc = 2 Then

                    ' NM10's first group makes 24 calls: the 18 NM12 names in the same order, then
                    ' the six names after L2.
                    Call CoReport.ISEC_CoPrintDataField("T1H", "")
                    Call CoReport.ISEC_CoPrintDataField("X1H", "")

                    Call CoReport.ISEC_CoPrintDataField("T2H", "")
                    Call CoReport.ISEC_CoPrintDataField("X2H", "")
                    Call CoReport.ISEC_CoPrintDataField("H1H", "")
                    Call CoReport.ISEC_CoPrintDataField("H2H", "")

                    Call CoReport.ISEC_CoPrintDataField("DTH", "")
                    Call CoReport.ISEC_CoPrintDataField("T5H", "")

                    Call CoReport.ISEC_CoPrintDataField("M2", "")
                    Call CoReport.ISEC_CoPrintDataField("I2", "")
                    Call CoReport.ISEC_CoPrintDataField("J2", "")

                    Call CoReport.ISEC_CoPrintDataField("DBH3", "")
                    Call CoReport.ISEC_CoPrintDataField("WBH3", "")

                    Call CoReport.ISEC_CoPrintDataField("DBH4", "")
                    Call CoReport.ISEC_CoPrintDataField("WBH4", "")

                    Call CoReport.ISEC_CoPrintDataField("DBH5", "")
                    Call CoReport.ISEC_CoPrintDataField("WBH5", "")

                    Call CoReport.ISEC_CoPrintDataField("L2", "")

                    ' With DBH1, WBH1, DBH2 and WBH2, NM10 blanks DBH and WBH pairs 1 to 5 in this
                    ' group, followed by DBH3A and Dhho. The second group passes no DBC1, WBC1,
                    ' DBC2, WBC2 or DBC3A.
                    Call CoReport.ISEC_CoPrintDataField("DBH1", "")
                    Call CoReport.ISEC_CoPrintDataField("WBH1", "")
                    Call CoReport.ISEC_CoPrintDataField("DBH2", "")
                    Call CoReport.ISEC_CoPrintDataField("WBH2", "")
                    Call CoReport.ISEC_CoPrintDataField("DBH3A", "")
                    Call CoReport.ISEC_CoPrintDataField("Dhho", "")

                End If

                ' NM10 does not clear H1C or H2C in this group, unlike the NM12 forms.
                If plSyukei = 20101 Or piCalc = 3 Then

                    ' NM10's second group makes 13 calls, against 24 in the first. So piCalc = 3
                    ' blanks far fewer names on this layout than piCalc = 2.
                    Call CoReport.ISEC_CoPrintDataField("SHF", "")

                    Call CoReport.ISEC_CoPrintDataField("T1C", "")
                    Call CoReport.ISEC_CoPrintDataField("X1C", "")

                    Call CoReport.ISEC_CoPrintDataField("T2C", "")
                    Call CoReport.ISEC_CoPrintDataField("X2C", "")

                    Call CoReport.ISEC_CoPrintDataField("T4C", "")
                    Call CoReport.ISEC_CoPrintDataField("DTC", "")

                    ' Only E2 and F2 are passed here. G2, H2, DBC5 and WBC5, which the six-form
                    ' NM12 Case blanks in this group, are not.
                    Call CoReport.ISEC_CoPrintDataField("E2", "")
                    Call CoReport.ISEC_CoPrintDataField("F2", "")

                    Call CoReport.ISEC_CoPrintDataField("DBC3", "")
                    Call CoReport.ISEC_CoPrintDataField("WBC3", "")
                    Call CoReport.ISEC_CoPrintDataField("DBC4", "")
                    Call CoReport.ISEC_CoPrintDataField("WBC4", "")

                End If

                '****18番****
            Case "NM18.CFX"

                ' NM18 and M18 use different names for matching entries, such as K4-1 and K4-2
                ' here against K4 and K4-2 on M18. Each list has to be kept to its own layout's
                ' names.
                If piCalc = 2 Then

                    ' NM18's first group makes 31 calls and its second makes 22. YUUKOU, YUUKOU1,
                    ' FUNMU-1 to FUNMU-4, KASITSU-1 to KASITSU-3, HOSIKI and AK1 appear only here,
                    ' with no partner in the other group.
                    Call CoReport.ISEC_CoPrintDataField("HhANS", "")

                    Call CoReport.ISEC_CoPrintDataField("KANETSU", "")
                    Call CoReport.ISEC_CoPrintDataField("KANETSU-1", "")

                    Call CoReport.ISEC_CoPrintDataField("KANETSU-2", "")

                    Call CoReport.ISEC_CoPrintDataField("HhANS1", "")
                    ' DWB-3 is blanked here and DWB-2 in the other group. On M18 the same two
                    ' names sit in the same groups, and M18 also passes DWB-4 here and DWB-1
                    ' there.
                    Call CoReport.ISEC_CoPrintDataField("DWB-3", "")

                    ' ONIRIGUTI here and REIIRIGUTI in the other group are split the same way on
                    ' NM18 and M18.
                    Call CoReport.ISEC_CoPrintDataField("ONIRIGUTI", "") '23-12-18 ↓変更前

                    ' The suffixes do not line up across the groups. NOURYOOKU-2 here matches
                    ' NOURYOOKU-1 there, but FUURYOUHI-3 here matches FUURYOUHI-2 there, and
                    ' CALREIKYAKU-2 matches plain CALREIKYAKU. Copy each name exactly.
                    Call CoReport.ISEC_CoPrintDataField("NOURYOOKU-2", "")
                    Call CoReport.ISEC_CoPrintDataField("FUURYOUHI-3", "")
                    Call CoReport.ISEC_CoPrintDataField("Ohosei-2", "") '30-04-11 コメント解除
                    Call CoReport.ISEC_CoPrintDataField("CALREIKYAKU-2", "")
                    Call CoReport.ISEC_CoPrintDataField("HOSEI-2", "")
                    Call CoReport.ISEC_CoPrintDataField("KIGOU-2", "")

                    Call CoReport.ISEC_CoPrintDataField("YUUKOU", "")
                    Call CoReport.ISEC_CoPrintDataField("FUNMU-1", "")
                    Call CoReport.ISEC_CoPrintDataField("FUNMU-2", "")
                    Call CoReport.ISEC_CoPrintDataField("FUNMU-3", "")

                    ' AF, AG and AH with suffixes 1 and 2 make six calls. The other group passes
                    ' AC, AD and AE with the same suffixes, plus AI1 and AJ1.
                    Call CoReport.ISEC_CoPrintDataField("AF1", "")
                    Call CoReport.ISEC_CoPrintDataField("AG1", "")
                    Call CoReport.ISEC_CoPrintDataField("AH1", "")
                    Call CoReport.ISEC_CoPrintDataField("AF2", "")
                    Call CoReport.ISEC_CoPrintDataField("AG2", "")
                    Call CoReport.ISEC_CoPrintDataField("AH2", "")

                    Call CoReport.ISEC_CoPrintDataField("AK1", "")
                    Call CoReport.ISEC_CoPrintDataField("YUUKOU1", "")
                    Call CoReport.ISEC_CoPrintDataField("FUNMU-4", "")

                    ' KASITSU-1 to KASITSU-3 and HOSIKI are passed only in this NM18 group. NM23
                    ' and M18 pass none of them.
                    Call CoReport.ISEC_CoPrintDataField("KASITSU-1", "")
                    Call CoReport.ISEC_CoPrintDataField("KASITSU-2", "")
                    Call CoReport.ISEC_CoPrintDataField("KASITSU-3", "")
                    Call CoReport.ISEC_CoPrintDataField("HOSIKI", "")

                    ' K4-2 here and K4-1 in the other group are the only K4 names on NM18.
                    Call CoReport.ISEC_CoPrintDataField("K4-2", "")
                End If

                ' This group still honours plSyukei = 20101, as on the layouts above it.
                If plSyukei = 20101 Or piCalc = 3 Then

                    ' Worked count: piCalc = 3 on NM18 makes 22 calls and piCalc = 2 makes 31.
                    ' With piCalc = 2 and plSyukei = 20101, all 53 names are blanked.
                    Call CoReport.ISEC_CoPrintDataField("HCANS", "")

                    Call CoReport.ISEC_CoPrintDataField("REIKYAKU", "")
                    Call CoReport.ISEC_CoPrintDataField("REIKYAKU-1", "")

                    ' REIKYAKU-2 is in this group on NM18 and NM23, but in the piCalc = 2 group on
                    ' M18. A list copied between these layouts without checking would blank this
                    ' name under the wrong piCalc.
                    Call CoReport.ISEC_CoPrintDataField("REIKYAKU-2", "")

                    Call CoReport.ISEC_CoPrintDataField("HCANS1", "")
                    Call CoReport.ISEC_CoPrintDataField("DWB-2", "")

                    Call CoReport.ISEC_CoPrintDataField("REIIRIGUTI", "") '23-12-18 ↓変更前           

                    Call CoReport.ISEC_CoPrintDataField("NOURYOOKU-1", "")
                    Call CoReport.ISEC_CoPrintDataField("FUURYOUHI-2", "")
                    Call CoReport.ISEC_CoPrintDataField("Ohosei-1", "") '30-04-11 コメント解除
                    Call CoReport.ISEC_CoPrintDataField("CALREIKYAKU", "")

                    ' HOSEI-1 and KIGOU-1 are blanked here, against HOSEI-2 and KIGOU-2 in the
                    ' first group. All four are passed on NM18 and M18, but not on NM23.
                    Call CoReport.ISEC_CoPrintDataField("HOSEI-1", "")
                    Call CoReport.ISEC_CoPrintDataField("KIGOU-1", "")

                    Call CoReport.ISEC_CoPrintDataField("AC1", "")
                    Call CoReport.ISEC_CoPrintDataField("AD1", "")
                    Call CoReport.ISEC_CoPrintDataField("AE1", "")
                    Call CoReport.ISEC_CoPrintDataField("AC2", "")
                    Call CoReport.ISEC_CoPrintDataField("AD2", "")
                    Call CoReport.ISEC_CoPrintDataField("AE2", "")

                    Call CoReport.ISEC_CoPrintDataField("AI1", "")
                    Call CoReport.ISEC_CoPrintDataField("AJ1", "")

                    Call CoReport.ISEC_CoPrintDataField("K4-1", "")

                End If
                '****23番****
            Case "NM23.CFX"

                ' NM23 repeats NM18's HhANS, KANETSU, KANETSU-1, KANETSU-2, HhANS1 and K4-2. It
                ' then adds HhANS2, KANETSU1, KANETSU-3, KANETSU-4, HhANS3 and K4-4, for 26 calls
                ' in this group.
                If piCalc = 2 Then

                    Call CoReport.ISEC_CoPrintDataField("HhANS", "")

                    Call CoReport.ISEC_CoPrintDataField("KANETSU", "")
                    Call CoReport.ISEC_CoPrintDataField("KANETSU-1", "")

                    Call CoReport.ISEC_CoPrintDataField("KANETSU-2", "")

                    '22-07-15 ↑↑追加

                    Call CoReport.ISEC_CoPrintDataField("HhANS1", "")

                    Call CoReport.ISEC_CoPrintDataField("K4-2", "")

                    ' ADD 2013/8/6 -------------------------------------------------- START
                    Call CoReport.ISEC_CoPrintDataField("HhANS2", "")
                    Call CoReport.ISEC_CoPrintDataField("KANETSU1", "")
                    Call CoReport.ISEC_CoPrintDataField("KANETSU-3", "")
                    Call CoReport.ISEC_CoPrintDataField("KANETSU-4", "")
                    Call CoReport.ISEC_CoPrintDataField("HhANS3", "")

                    ' On NM23 the K4 names split by parity. K4-2 and K4-4 go with piCalc = 2,
                    ' while K4-1 and K4-3 go with piCalc = 3. For example, piCalc = 3 blanks K4-1
                    ' and K4-3 and leaves K4-2 and K4-4.
                    Call CoReport.ISEC_CoPrintDataField("K4-4", "")

                    Call CoReport.ISEC_CoPrintDataField("YUUKOU", "")
                    ' ADD 2013/8/6 -------------------------------------------------- END
                    Call CoReport.ISEC_CoPrintDataField("FUNMU-1", "")
                    Call CoReport.ISEC_CoPrintDataField("FUNMU-2", "")
                    Call CoReport.ISEC_CoPrintDataField("FUNMU-3", "")
                    Call CoReport.ISEC_CoPrintDataField("YUUKOU1", "")
                    Call CoReport.ISEC_CoPrintDataField("FUNMU-4", "")

                    ' NM23 passes AF and AG with suffixes 1 to 4 but no AH names. NM18 also passes
                    ' AH1 and AH2.
                    Call CoReport.ISEC_CoPrintDataField("AF1", "")
                    Call CoReport.ISEC_CoPrintDataField("AG1", "")
                    Call CoReport.ISEC_CoPrintDataField("AF3", "")
                    Call CoReport.ISEC_CoPrintDataField("AG3", "")

                    Call CoReport.ISEC_CoPrintDataField("AF2", "")
                    Call CoReport.ISEC_CoPrintDataField("AG2", "")
                    Call CoReport.ISEC_CoPrintDataField("AF4", "")
                    Call CoReport.ISEC_CoPrintDataField("AG4", "")

                End If

                ' Unlike NM18 above, this test ignores plSyukei. On NM23, and on every layout
                ' after M18, plSyukei = 20101 has no effect, and only piCalc = 3 blanks the second
                ' group.
                If piCalc = 3 Then
                    ' NM23's second group makes 20 calls. Its HCANS names are HCANS, HCANS1,
                    ' HCANS4 and HCANS6, which do not follow the HhANS, HhANS1, HhANS2 and HhANS3
                    ' numbering of the first group.
                    Call CoReport.ISEC_CoPrintDataField("HCANS", "")

                    Call CoReport.ISEC_CoPrintDataField("REIKYAKU", "")
                    Call CoReport.ISEC_CoPrintDataField("REIKYAKU-1", "")

                    Call CoReport.ISEC_CoPrintDataField("REIKYAKU-2", "")

                    Call CoReport.ISEC_CoPrintDataField("HCANS1", "")

                    Call CoReport.ISEC_CoPrintDataField("K4-1", "")

                    Call CoReport.ISEC_CoPrintDataField("HCANS4", "")

                    Call CoReport.ISEC_CoPrintDataField("REIKYAKU1", "")
                    ' REIKYAKU1 without a hyphen and REIKYAKU-1 with one are both passed in this
                    ' group, as two distinct names.
                    Call CoReport.ISEC_CoPrintDataField("REIKYAKU-4", "")

                    Call CoReport.ISEC_CoPrintDataField("REIKYAKU-3", "") '30-04-11
                    Call CoReport.ISEC_CoPrintDataField("HCANS6", "") '30-04-11

                    Call CoReport.ISEC_CoPrintDataField("K4-3", "") '30-04-11

                    ' AC and AD with suffixes 1 to 4 make eight calls, mirroring the AF and AG
                    ' calls of the first group. No AE name is passed on NM23.
                    Call CoReport.ISEC_CoPrintDataField("AC1", "")
                    Call CoReport.ISEC_CoPrintDataField("AD1", "")
                    Call CoReport.ISEC_CoPrintDataField("AC3", "")
                    Call CoReport.ISEC_CoPrintDataField("AD3", "")

                    Call CoReport.ISEC_CoPrintDataField("AC2", "")
                    Call CoReport.ISEC_CoPrintDataField("AD2", "")
                    Call CoReport.ISEC_CoPrintDataField("AC4", "")
                    Call CoReport.ISEC_CoPrintDataField("AD4", "")

                End If

                '****M18****
            Case "M18.CFX"
                ' M18's first group makes 20 calls and its second makes 13. Most names match NM18,
                ' but M18 adds DWB-4, KEIKENN-2 and REIKYAKU-2 and has no KANETSU, HhANS1 or AF to
                ' AK names.
                If piCalc = 2 Then

                    Call CoReport.ISEC_CoPrintDataField("REIKYAKU-2", "")
                    ' HhANS here and HCANS in the other group are the only ANS names on M18. No
                    ' HhANS1 or HCANS1 is passed.
                    Call CoReport.ISEC_CoPrintDataField("HhANS", "")

                    Call CoReport.ISEC_CoPrintDataField("ONIRIGUTI", "") '23-12-18 ↓変更後   

                    Call CoReport.ISEC_CoPrintDataField("DWB-3", "")
                    Call CoReport.ISEC_CoPrintDataField("DWB-4", "")

                    Call CoReport.ISEC_CoPrintDataField("NOURYOOKU-2", "")
                    Call CoReport.ISEC_CoPrintDataField("FUURYOUHI-3", "")
                    Call CoReport.ISEC_CoPrintDataField("Ohosei-2", "")
                    Call CoReport.ISEC_CoPrintDataField("CALREIKYAKU-2", "")
                    Call CoReport.ISEC_CoPrintDataField("HOSEI-2", "")
                    Call CoReport.ISEC_CoPrintDataField("KIGOU-2", "")

                    ' M18 splits YUUKOU into four hyphenated names. None of them has a partner in
                    ' the other group, so piCalc = 3 leaves all four as they are.
                    Call CoReport.ISEC_CoPrintDataField("YUUKOU-1", "") '22-07-15 ↓↓↓変更
                    Call CoReport.ISEC_CoPrintDataField("YUUKOU-2", "")
                    Call CoReport.ISEC_CoPrintDataField("YUUKOU-3", "")
                    Call CoReport.ISEC_CoPrintDataField("YUUKOU-4", "") '22-07-15 ↑↑↑変更

                    ' FUNMU-1 to FUNMU-3 are passed here as on NM18, but M18 makes no FUNMU-4
                    ' call.
                    Call CoReport.ISEC_CoPrintDataField("FUNMU-1", "")
                    Call CoReport.ISEC_CoPrintDataField("FUNMU-2", "")
                    Call CoReport.ISEC_CoPrintDataField("FUNMU-3", "")

                    Call CoReport.ISEC_CoPrintDataField("K4-2", "")
                    ' KEIKENN-2 is blanked here and plain KEIKENN in the other group. Only M18
                    ' passes these two names.
                    Call CoReport.ISEC_CoPrintDataField("KEIKENN-2", "")

                End If

                ' M18 is the last layout whose second-group test includes plSyukei = 20101.
                If plSyukei = 20101 Or piCalc = 3 Then

                    ' Worked count: piCalc = 3 on M18 makes 13 calls. piCalc = 2 with plSyukei =
                    ' 20101 makes 33, 20 plus 13.
                    Call CoReport.ISEC_CoPrintDataField("REIKYAKU", "")
                    Call CoReport.ISEC_CoPrintDataField("HCANS", "")

                    Call CoReport.ISEC_CoPrintDataField("REIIRIGUTI", "") ' 22-07-15 ↓↓↓変更

                    Call CoReport.ISEC_CoPrintDataField("DWB-1", "")
                    Call CoReport.ISEC_CoPrintDataField("DWB-2", "")

                    Call CoReport.ISEC_CoPrintDataField("NOURYOOKU-1", "")
                    Call CoReport.ISEC_CoPrintDataField("FUURYOUHI-2", "")
                    Call CoReport.ISEC_CoPrintDataField("Ohosei-1", "")
                    Call CoReport.ISEC_CoPrintDataField("CALREIKYAKU", "")

                    Call CoReport.ISEC_CoPrintDataField("HOSEI-1", "")
                    Call CoReport.ISEC_CoPrintDataField("KIGOU-1", "")

                    Call CoReport.ISEC_CoPrintDataField("K4", "")
                    Call CoReport.ISEC_CoPrintDataField("KEIKENN", "")
                End If

                '****26番****
                '2014/10/08 ここから
            Case "NM26.CFX"
                ' From here on, each layout is cleared only by piCalc, since neither test reads
                ' plSyukei.
                If piCalc = 2 Then
                    ' NM26 has the longest first group in this routine, 51 calls, against 22 in
                    ' its second group.
                    Call CoReport.ISEC_CoPrintDataField("qh1", "")
                    Call CoReport.ISEC_CoPrintDataField("Hh-2", "")
                    Call CoReport.ISEC_CoPrintDataField("qh", "")
                    Call CoReport.ISEC_CoPrintDataField("Hh-1", "")
                    ' RD3, RD4, RD7 and RD8 go with piCalc = 2 here, and RD1, RD2, RD5 and RD6
                    ' with piCalc = 3. M23 splits them the same way. NM27, NM29, M26 and M28 pass
                    ' only some of these names.
                    Call CoReport.ISEC_CoPrintDataField("RD3", "")
                    Call CoReport.ISEC_CoPrintDataField("RD4", "")
                    Call CoReport.ISEC_CoPrintDataField("B1", "")
                    Call CoReport.ISEC_CoPrintDataField("RD7", "")
                    Call CoReport.ISEC_CoPrintDataField("RD8", "")
                    Call CoReport.ISEC_CoPrintDataField("B2", "")

                    Call CoReport.ISEC_CoPrintDataField("B3", "")

                    ' E1 to E5 here and C1 to C5 in the other group are passed in full on NM26 and
                    ' M23. NM27, M26, NM29 and M28 pass only some of the five.
                    Call CoReport.ISEC_CoPrintDataField("E1", "")
                    Call CoReport.ISEC_CoPrintDataField("E2", "")
                    Call CoReport.ISEC_CoPrintDataField("E3", "")
                    Call CoReport.ISEC_CoPrintDataField("E4", "")
                    Call CoReport.ISEC_CoPrintDataField("E5", "")
                    Call CoReport.ISEC_CoPrintDataField("DANBOU", "")

                    Call CoReport.ISEC_CoPrintDataField("F1", "")

                    ' OA, xi, xo and Gs come in three sets: with no suffix, with 1 and with 2,
                    ' twelve calls in all. None of them is passed in the piCalc = 3 group of this
                    ' layout.
                    Call CoReport.ISEC_CoPrintDataField("OA1", "")
                    Call CoReport.ISEC_CoPrintDataField("xi1", "")
                    Call CoReport.ISEC_CoPrintDataField("xo1", "")
                    Call CoReport.ISEC_CoPrintDataField("Gs1", "")

                    Call CoReport.ISEC_CoPrintDataField("OA", "")
                    Call CoReport.ISEC_CoPrintDataField("xi", "")
                    Call CoReport.ISEC_CoPrintDataField("xo", "")
                    Call CoReport.ISEC_CoPrintDataField("Gs", "")
                    ' GsOp1 receives "＝" rather than an empty string. On this form, for piCalc =
                    ' 2, the field prints that character while GsOp2 and the neighbouring Gs
                    ' fields print blank. It is the only non-empty value in the routine, so keep
                    ' it when copying this list.
                    Call CoReport.ISEC_CoPrintDataField("GsOp1", "＝")
                    Call CoReport.ISEC_CoPrintDataField("GsOp2", "")
                    Call CoReport.ISEC_CoPrintDataField("OA2", "")
                    Call CoReport.ISEC_CoPrintDataField("xi2", "")
                    Call CoReport.ISEC_CoPrintDataField("xo2", "")
                    Call CoReport.ISEC_CoPrintDataField("Gs2", "")
                    ' GsExp1 to GsExp6 are six separate literal names. They are not built by a
                    ' loop as the TOTAL names are on M9 and NM9.
                    Call CoReport.ISEC_CoPrintDataField("GsExp1", "")
                    Call CoReport.ISEC_CoPrintDataField("GsExp2", "")
                    Call CoReport.ISEC_CoPrintDataField("GsExp3", "")
                    Call CoReport.ISEC_CoPrintDataField("GsExp4", "")
                    Call CoReport.ISEC_CoPrintDataField("GsExp5", "")
                    Call CoReport.ISEC_CoPrintDataField("GsExp6", "")
                    Call CoReport.ISEC_CoPrintDataField("TDANBOU", "")

                    ' rHh, HTSYURUI, Heat, HeWdt, HeW, HeSteam and HekW are passed here and on
                    ' M22. M25, NM27, NM27-1 and NM29 pass at most STKATA, Steam and StkW from
                    ' this run.
                    Call CoReport.ISEC_CoPrintDataField("rHh", "")
                    Call CoReport.ISEC_CoPrintDataField("HTSYURUI", "")
                    Call CoReport.ISEC_CoPrintDataField("Heat", "")
                    Call CoReport.ISEC_CoPrintDataField("HeWdt", "")
                    Call CoReport.ISEC_CoPrintDataField("HeW", "")
                    Call CoReport.ISEC_CoPrintDataField("HeSteam", "")
                    Call CoReport.ISEC_CoPrintDataField("HekW", "")
                    Call CoReport.ISEC_CoPrintDataField("STKATA", "")
                    Call CoReport.ISEC_CoPrintDataField("Steam", "")

                    Call CoReport.ISEC_CoPrintDataField("StkW", "")
                    ' hK4-1 and hK5-1 are the only hK names on NM26. M22, M25 and M27 also pass
                    ' hK4-2 and hK5-2, and their other group passes the matching cK names.
                    Call CoReport.ISEC_CoPrintDataField("hK4-1", "")
                    Call CoReport.ISEC_CoPrintDataField("hK5-1", "")

                End If
                ' Worked example: piCalc = 3 on NM26 makes 22 calls and leaves all 51 first-group
                ' names as they are. piCalc = 1, or any value other than 2 or 3, makes no calls on
                ' this layout.
                If piCalc = 3 Then
                    Call CoReport.ISEC_CoPrintDataField("qm1", "")
                    Call CoReport.ISEC_CoPrintDataField("Hc-2", "")
                    Call CoReport.ISEC_CoPrintDataField("qm", "")
                    ' ADD 2016/6/2 ------------------------------------------------------------- START
                    Call CoReport.ISEC_CoPrintDataField("Hc-1", "")
                    ' --------------------------------------------------------------------------- END
                    Call CoReport.ISEC_CoPrintDataField("RD1", "")
                    Call CoReport.ISEC_CoPrintDataField("RD2", "")
                    ' A1 to A3 here line up with B1 to B3 in the first group. Likewise C1 to C5
                    ' line up with E1 to E5, REIBOU with DANBOU, D1 with F1, TREIBOU with TDANBOU
                    ' and rHc with rHh.
                    Call CoReport.ISEC_CoPrintDataField("A1", "")
                    Call CoReport.ISEC_CoPrintDataField("RD5", "")
                    Call CoReport.ISEC_CoPrintDataField("RD6", "")
                    Call CoReport.ISEC_CoPrintDataField("A2", "")
                    Call CoReport.ISEC_CoPrintDataField("A3", "")

                    Call CoReport.ISEC_CoPrintDataField("C1", "")
                    Call CoReport.ISEC_CoPrintDataField("C2", "")
                    Call CoReport.ISEC_CoPrintDataField("C3", "")
                    Call CoReport.ISEC_CoPrintDataField("C4", "")
                    Call CoReport.ISEC_CoPrintDataField("C5", "")
                    Call CoReport.ISEC_CoPrintDataField("REIBOU", "")

                    Call CoReport.ISEC_CoPrintDataField("D1", "")
                    Call CoReport.ISEC_CoPrintDataField("TREIBOU", "")
                    ' rHc is blanked only on NM26 and M22. M25, M27, NM27, NM27-1 and NM29 blank
                    ' plain Hc instead.
                    Call CoReport.ISEC_CoPrintDataField("rHc", "")

                    '↓2016/11/30 追加>>>
                    Call CoReport.ISEC_CoPrintDataField("cK4-1", "")
                    ' cK4-1 and cK5-1 match the hK4-1 and hK5-1 names that the piCalc = 2 group
                    ' blanks.
                    Call CoReport.ISEC_CoPrintDataField("cK5-1", "")
                    '↑2016/11/30 追加<<<

                End If

                '****M22-1****
            Case "M22.CFX"
                ' M22 passes no RD, E, C or GsOp names. Its first group makes 22 calls and its
                ' second makes 9.
                If piCalc = 2 Then
                    Call CoReport.ISEC_CoPrintDataField("qh", "")
                    Call CoReport.ISEC_CoPrintDataField("Hh-1", "")
                    Call CoReport.ISEC_CoPrintDataField("OA", "")
                    Call CoReport.ISEC_CoPrintDataField("xi", "")
                    Call CoReport.ISEC_CoPrintDataField("xo", "")
                    Call CoReport.ISEC_CoPrintDataField("Gs", "")
                    ' AcHEDB and AcHEWB here mirror AcCEDB and AcCEWB in the other group. These
                    ' four names are passed only on M22 and M25.
                    Call CoReport.ISEC_CoPrintDataField("AcHEDB", "")
                    Call CoReport.ISEC_CoPrintDataField("AcHEWB", "")
                    Call CoReport.ISEC_CoPrintDataField("rHh", "")
                    Call CoReport.ISEC_CoPrintDataField("HTSYURUI", "")
                    Call CoReport.ISEC_CoPrintDataField("Heat", "")
                    Call CoReport.ISEC_CoPrintDataField("HeWdt", "")
                    Call CoReport.ISEC_CoPrintDataField("HeW", "")
                    Call CoReport.ISEC_CoPrintDataField("HeSteam", "")
                    Call CoReport.ISEC_CoPrintDataField("HekW", "")
                    Call CoReport.ISEC_CoPrintDataField("STKATA", "")
                    Call CoReport.ISEC_CoPrintDataField("Steam", "")
                    Call CoReport.ISEC_CoPrintDataField("StkW", "")
                    Call CoReport.ISEC_CoPrintDataField("hK4-1", "")
                    Call CoReport.ISEC_CoPrintDataField("hK4-2", "")
                    Call CoReport.ISEC_CoPrintDataField("hK5-1", "")
                    Call CoReport.ISEC_CoPrintDataField("hK5-2", "")
                End If
                ' Worked example: piCalc = 3 on M22 makes nine calls: qm, Hc-1, AcCEDB, AcCEWB,
                ' rHc and the four cK names.
                If piCalc = 3 Then
                    Call CoReport.ISEC_CoPrintDataField("qm", "")
                    Call CoReport.ISEC_CoPrintDataField("Hc-1", "")
                    Call CoReport.ISEC_CoPrintDataField("AcCEDB", "")
                    Call CoReport.ISEC_CoPrintDataField("AcCEWB", "")
                    Call CoReport.ISEC_CoPrintDataField("rHc", "")
                    Call CoReport.ISEC_CoPrintDataField("cK4-1", "")
                    Call CoReport.ISEC_CoPrintDataField("cK4-2", "")
                    Call CoReport.ISEC_CoPrintDataField("cK5-1", "")
                    Call CoReport.ISEC_CoPrintDataField("cK5-2", "")
                End If
                '****M22-1 END****

                '****M23****2014.04.15追加
            Case "M23.CFX"

                ' M23 has two equal groups of 15 calls. Each of its names also appears in the
                ' matching group of NM26.
                If piCalc = 2 Then

                    Call CoReport.ISEC_CoPrintDataField("RD3", "")
                    Call CoReport.ISEC_CoPrintDataField("RD4", "")
                    Call CoReport.ISEC_CoPrintDataField("B1", "")
                    Call CoReport.ISEC_CoPrintDataField("RD7", "")
                    Call CoReport.ISEC_CoPrintDataField("RD8", "")
                    Call CoReport.ISEC_CoPrintDataField("B2", "")

                    Call CoReport.ISEC_CoPrintDataField("B3", "")

                    Call CoReport.ISEC_CoPrintDataField("E1", "")
                    Call CoReport.ISEC_CoPrintDataField("E2", "")
                    Call CoReport.ISEC_CoPrintDataField("E3", "")
                    Call CoReport.ISEC_CoPrintDataField("E4", "")
                    Call CoReport.ISEC_CoPrintDataField("E5", "")
                    Call CoReport.ISEC_CoPrintDataField("DANBOU", "")

                    Call CoReport.ISEC_CoPrintDataField("F1", "")
                    Call CoReport.ISEC_CoPrintDataField("TDANBOU", "")

                End If
                If piCalc = 3 Then
                    Call CoReport.ISEC_CoPrintDataField("RD1", "")
                    Call CoReport.ISEC_CoPrintDataField("RD2", "")
                    Call CoReport.ISEC_CoPrintDataField("A1", "")
                    Call CoReport.ISEC_CoPrintDataField("RD5", "")
                    Call CoReport.ISEC_CoPrintDataField("RD6", "")
                    Call CoReport.ISEC_CoPrintDataField("A2", "")
                    Call CoReport.ISEC_CoPrintDataField("A3", "")

                    Call CoReport.ISEC_CoPrintDataField("C1", "")
                    Call CoReport.ISEC_CoPrintDataField("C2", "")
                    Call CoReport.ISEC_CoPrintDataField("C3", "")
                    Call CoReport.ISEC_CoPrintDataField("C4", "")
                    Call CoReport.ISEC_CoPrintDataField("C5", "")
                    Call CoReport.ISEC_CoPrintDataField("REIBOU", "")

                    Call CoReport.ISEC_CoPrintDataField("D1", "")
                    Call CoReport.ISEC_CoPrintDataField("TREIBOU", "")

                End If

                '****M25****2014.04.22追加
            Case "M25.CFX"

                ' M25's first group makes 16 calls and its second makes 9. It passes plain Hh and
                ' Hc next to Hh-1 and Hc-1, which M22 does not.
                If piCalc = 2 Then

                    Call CoReport.ISEC_CoPrintDataField("qh", "")
                    Call CoReport.ISEC_CoPrintDataField("Hh-1", "")
                    Call CoReport.ISEC_CoPrintDataField("Hh", "")

                    ' STKATA, Steam and StkW have no counterpart in the piCalc = 3 group, so
                    ' piCalc = 3 leaves them as they are on M25.
                    Call CoReport.ISEC_CoPrintDataField("STKATA", "")
                    Call CoReport.ISEC_CoPrintDataField("Steam", "")
                    Call CoReport.ISEC_CoPrintDataField("StkW", "")

                    Call CoReport.ISEC_CoPrintDataField("OA", "")
                    Call CoReport.ISEC_CoPrintDataField("xi", "")
                    Call CoReport.ISEC_CoPrintDataField("xo", "")
                    Call CoReport.ISEC_CoPrintDataField("Gs", "")

                    Call CoReport.ISEC_CoPrintDataField("AcHEDB", "")
                    Call CoReport.ISEC_CoPrintDataField("AcHEWB", "")

                    ' All four hK names here and all four cK names below are passed, the same K4
                    ' and K5 names as on M22 and M27.
                    Call CoReport.ISEC_CoPrintDataField("hK4-1", "")
                    Call CoReport.ISEC_CoPrintDataField("hK4-2", "")

                    Call CoReport.ISEC_CoPrintDataField("hK5-1", "")
                    Call CoReport.ISEC_CoPrintDataField("hK5-2", "")

                End If

                If piCalc = 3 Then

                    Call CoReport.ISEC_CoPrintDataField("qm", "")
                    Call CoReport.ISEC_CoPrintDataField("Hc-1", "")
                    Call CoReport.ISEC_CoPrintDataField("Hc", "")

                    Call CoReport.ISEC_CoPrintDataField("AcCEDB", "")
                    Call CoReport.ISEC_CoPrintDataField("AcCEWB", "")

                    Call CoReport.ISEC_CoPrintDataField("cK4-1", "")
                    Call CoReport.ISEC_CoPrintDataField("cK4-2", "")

                    Call CoReport.ISEC_CoPrintDataField("cK5-1", "")
                    Call CoReport.ISEC_CoPrintDataField("cK5-2", "")

                End If

                '****NM27****
            Case "NM27.CFX"
                ' NM27's first group makes 39 calls and its second makes 16. Compared with NM26,
                ' this list drops RD3, RD4, B2, B3, E3, E4 and rHh through HekW, and adds plain
                ' Hh.
                If piCalc = 2 Then
                    Call CoReport.ISEC_CoPrintDataField("qh1", "")
                    Call CoReport.ISEC_CoPrintDataField("Hh-2", "")
                    Call CoReport.ISEC_CoPrintDataField("qh", "")
                    Call CoReport.ISEC_CoPrintDataField("Hh-1", "")
                    Call CoReport.ISEC_CoPrintDataField("B1", "")
                    Call CoReport.ISEC_CoPrintDataField("RD7", "")
                    Call CoReport.ISEC_CoPrintDataField("RD8", "")
                    ' E1, E2 and E5 are passed, but not E3 or E4. In the other group C1, C2 and C5
                    ' are passed, but not C3 or C4.
                    Call CoReport.ISEC_CoPrintDataField("E1", "")

                    Call CoReport.ISEC_CoPrintDataField("E2", "")
                    Call CoReport.ISEC_CoPrintDataField("E5", "")
                    Call CoReport.ISEC_CoPrintDataField("DANBOU", "")

                    Call CoReport.ISEC_CoPrintDataField("F1", "")
                    Call CoReport.ISEC_CoPrintDataField("OA1", "")
                    Call CoReport.ISEC_CoPrintDataField("xi1", "")

                    Call CoReport.ISEC_CoPrintDataField("xo1", "")
                    Call CoReport.ISEC_CoPrintDataField("Gs1", "")
                    Call CoReport.ISEC_CoPrintDataField("OA", "")
                    Call CoReport.ISEC_CoPrintDataField("xi", "")
                    Call CoReport.ISEC_CoPrintDataField("xo", "")
                    Call CoReport.ISEC_CoPrintDataField("Gs", "")
                    ' As on NM26, GsOp1 is set to "＝", not blanked.
                    Call CoReport.ISEC_CoPrintDataField("GsOp1", "＝")
                    Call CoReport.ISEC_CoPrintDataField("GsOp2", "")


                    Call CoReport.ISEC_CoPrintDataField("OA2", "")
                    Call CoReport.ISEC_CoPrintDataField("xi2", "")
                    Call CoReport.ISEC_CoPrintDataField("xo2", "")
                    Call CoReport.ISEC_CoPrintDataField("Gs2", "")
                    Call CoReport.ISEC_CoPrintDataField("GsExp1", "")
                    Call CoReport.ISEC_CoPrintDataField("GsExp2", "")
                    Call CoReport.ISEC_CoPrintDataField("GsExp3", "")
                    Call CoReport.ISEC_CoPrintDataField("GsExp4", "")
                    Call CoReport.ISEC_CoPrintDataField("GsExp5", "")
                    Call CoReport.ISEC_CoPrintDataField("GsExp6", "")
                    Call CoReport.ISEC_CoPrintDataField("TDANBOU", "")

                    ' Hh is blanked here next to Hh-1 and Hh-2. The other group passes Hc next to
                    ' Hc-1 and Hc-2 in the same way.
                    Call CoReport.ISEC_CoPrintDataField("Hh", "")
                    Call CoReport.ISEC_CoPrintDataField("STKATA", "")
                    Call CoReport.ISEC_CoPrintDataField("Steam", "")
                    Call CoReport.ISEC_CoPrintDataField("StkW", "")
                    Call CoReport.ISEC_CoPrintDataField("hK4-1", "")
                    Call CoReport.ISEC_CoPrintDataField("hK5-1", "")
                End If
                If piCalc = 3 Then
                    ' Compared with NM26's second group, this one drops RD1, RD2, A2, A3, C3, C4
                    ' and rHc, and adds plain Hc.
                    Call CoReport.ISEC_CoPrintDataField("qm1", "")
                    Call CoReport.ISEC_CoPrintDataField("Hc-2", "")
                    Call CoReport.ISEC_CoPrintDataField("qm", "")
                    Call CoReport.ISEC_CoPrintDataField("Hc-1", "")
                    Call CoReport.ISEC_CoPrintDataField("A1", "")
                    Call CoReport.ISEC_CoPrintDataField("RD5", "")
                    Call CoReport.ISEC_CoPrintDataField("RD6", "")
                    Call CoReport.ISEC_CoPrintDataField("C1", "")

                    Call CoReport.ISEC_CoPrintDataField("C2", "")
                    Call CoReport.ISEC_CoPrintDataField("C5", "")
                    Call CoReport.ISEC_CoPrintDataField("REIBOU", "")

                    Call CoReport.ISEC_CoPrintDataField("D1", "")
                    Call CoReport.ISEC_CoPrintDataField("TREIBOU", "")
                    Call CoReport.ISEC_CoPrintDataField("Hc", "") '小計
                    Call CoReport.ISEC_CoPrintDataField("cK4-1", "") '小計
                    Call CoReport.ISEC_CoPrintDataField("cK5-1", "") '小計
                End If

                '****NM27-1****
            Case "NM27-1.CFX"
                ' NM27-1 clears the same field names as NM27 in a different order. A field added
                ' to only one of the two Cases is not cleared on the other form.
                If piCalc = 2 Then
                    ' Worked count: piCalc = 2 on NM27-1 makes 39 calls, the same total as NM27.
                    ' The B1, RD, E, DANBOU and F1 names are moved to the end.
                    Call CoReport.ISEC_CoPrintDataField("qh1", "")
                    Call CoReport.ISEC_CoPrintDataField("Hh-2", "")
                    Call CoReport.ISEC_CoPrintDataField("qh", "")
                    Call CoReport.ISEC_CoPrintDataField("Hh-1", "")

                    Call CoReport.ISEC_CoPrintDataField("OA1", "")
                    Call CoReport.ISEC_CoPrintDataField("xi1", "")
                    Call CoReport.ISEC_CoPrintDataField("xo1", "")
                    Call CoReport.ISEC_CoPrintDataField("Gs1", "")
                    Call CoReport.ISEC_CoPrintDataField("OA", "")
                    Call CoReport.ISEC_CoPrintDataField("xi", "")
                    Call CoReport.ISEC_CoPrintDataField("xo", "")
                    Call CoReport.ISEC_CoPrintDataField("Gs", "")
                    ' As on NM26 and NM27, GsOp1 is set to "＝", not blanked.
                    Call CoReport.ISEC_CoPrintDataField("GsOp1", "＝")
                    Call CoReport.ISEC_CoPrintDataField("GsOp2", "")

                    Call CoReport.ISEC_CoPrintDataField("OA2", "")
                    Call CoReport.ISEC_CoPrintDataField("xi2", "")
                    Call CoReport.ISEC_CoPrintDataField("xo2", "")
                    Call CoReport.ISEC_CoPrintDataField("Gs2", "")
                    Call CoReport.ISEC_CoPrintDataField("GsExp1", "")
                    Call CoReport.ISEC_CoPrintDataField("GsExp2", "")
                    Call CoReport.ISEC_CoPrintDataField("GsExp3", "")
                    Call CoReport.ISEC_CoPrintDataField("GsExp4", "")
                    Call CoReport.ISEC_CoPrintDataField("GsExp5", "")
                    Call CoReport.ISEC_CoPrintDataField("GsExp6", "")
                    Call CoReport.ISEC_CoPrintDataField("TDANBOU", "")

                    Call CoReport.ISEC_CoPrintDataField("Hh", "")
                    Call CoReport.ISEC_CoPrintDataField("STKATA", "")
                    Call CoReport.ISEC_CoPrintDataField("Steam", "")
                    Call CoReport.ISEC_CoPrintDataField("StkW", "")
                    Call CoReport.ISEC_CoPrintDataField("hK4-1", "")
                    Call CoReport.ISEC_CoPrintDataField("hK5-1", "")

                    Call CoReport.ISEC_CoPrintDataField("B1", "")
                    Call CoReport.ISEC_CoPrintDataField("RD7", "")
                    Call CoReport.ISEC_CoPrintDataField("RD8", "")
                    Call CoReport.ISEC_CoPrintDataField("E1", "")
                    Call CoReport.ISEC_CoPrintDataField("E2", "")
                    Call CoReport.ISEC_CoPrintDataField("E5", "")
                    Call CoReport.ISEC_CoPrintDataField("DANBOU", "")
                    Call CoReport.ISEC_CoPrintDataField("F1", "")
                End If
                ' This holds the same names as the NM27 piCalc = 3 group, in a different order.
                If piCalc = 3 Then
                    ' Here TREIBOU, Hc and the two cK names come before A1, while NM27 passes them
                    ' last.
                    Call CoReport.ISEC_CoPrintDataField("qm1", "")
                    Call CoReport.ISEC_CoPrintDataField("Hc-2", "")
                    Call CoReport.ISEC_CoPrintDataField("qm", "")
                    Call CoReport.ISEC_CoPrintDataField("Hc-1", "")
                    Call CoReport.ISEC_CoPrintDataField("TREIBOU", "")
                    Call CoReport.ISEC_CoPrintDataField("Hc", "") '小計
                    Call CoReport.ISEC_CoPrintDataField("cK4-1", "") '小計
                    Call CoReport.ISEC_CoPrintDataField("cK5-1", "") '小計
                    Call CoReport.ISEC_CoPrintDataField("A1", "")
                    Call CoReport.ISEC_CoPrintDataField("RD5", "")
                    Call CoReport.ISEC_CoPrintDataField("RD6", "")
                    Call CoReport.ISEC_CoPrintDataField("C1", "")

                    Call CoReport.ISEC_CoPrintDataField("C2", "")
                    Call CoReport.ISEC_CoPrintDataField("C5", "")
                    Call CoReport.ISEC_CoPrintDataField("REIBOU", "")

                    Call CoReport.ISEC_CoPrintDataField("D1", "")
                End If

                '****M26-1****2014/03/26
            Case "M26.CFX"
                ' M26 clears a subset of the NM27 lists. It has no qh, OA, Gs or Steam fields in
                ' either group.
                If piCalc = 2 Then
                    ' M26's groups make nine calls each. Its first group is exactly the B1, RD7,
                    ' RD8, E1, E2, E5, DANBOU, F1 and TDANBOU names of NM27's first group.
                    Call CoReport.ISEC_CoPrintDataField("B1", "")
                    Call CoReport.ISEC_CoPrintDataField("RD7", "")
                    Call CoReport.ISEC_CoPrintDataField("RD8", "")
                    Call CoReport.ISEC_CoPrintDataField("E1", "")

                    Call CoReport.ISEC_CoPrintDataField("E2", "")
                    Call CoReport.ISEC_CoPrintDataField("E5", "")
                    Call CoReport.ISEC_CoPrintDataField("DANBOU", "")

                    Call CoReport.ISEC_CoPrintDataField("F1", "")
                    Call CoReport.ISEC_CoPrintDataField("TDANBOU", "")
                End If
                If piCalc = 3 Then
                    ' This list matches NM27's A1, RD5, RD6, C1, C2, C5, REIBOU, D1 and TREIBOU.
                    ' For example, piCalc = 3 on M26 makes nine calls and leaves B1 through
                    ' TDANBOU as they are.
                    Call CoReport.ISEC_CoPrintDataField("A1", "")
                    Call CoReport.ISEC_CoPrintDataField("RD5", "")
                    Call CoReport.ISEC_CoPrintDataField("RD6", "")
                    Call CoReport.ISEC_CoPrintDataField("C1", "")

                    Call CoReport.ISEC_CoPrintDataField("C2", "")
                    Call CoReport.ISEC_CoPrintDataField("C5", "")
                    Call CoReport.ISEC_CoPrintDataField("REIBOU", "")

                    Call CoReport.ISEC_CoPrintDataField("D1", "")
                    Call CoReport.ISEC_CoPrintDataField("TREIBOU", "")
                End If

                '****NM29****
            Case "NM29.CFX"
                ' NM29 has two equal groups of 18 calls. It uses RD3 and RD4 where NM27 uses RD7
                ' and RD8, passes B2 and E3, and passes no OA, Gs or Steam names.
                If piCalc = 2 Then
                    Call CoReport.ISEC_CoPrintDataField("qh1", "")
                    Call CoReport.ISEC_CoPrintDataField("Hh-2", "")
                    Call CoReport.ISEC_CoPrintDataField("qh", "")
                    Call CoReport.ISEC_CoPrintDataField("Hh-1", "")

                    Call CoReport.ISEC_CoPrintDataField("RD3", "")
                    Call CoReport.ISEC_CoPrintDataField("RD4", "")
                    Call CoReport.ISEC_CoPrintDataField("B1", "")
                    Call CoReport.ISEC_CoPrintDataField("B2", "")

                    Call CoReport.ISEC_CoPrintDataField("E1", "")
                    Call CoReport.ISEC_CoPrintDataField("E2", "")
                    Call CoReport.ISEC_CoPrintDataField("E3", "")
                    Call CoReport.ISEC_CoPrintDataField("E5", "")
                    Call CoReport.ISEC_CoPrintDataField("DANBOU", "")

                    Call CoReport.ISEC_CoPrintDataField("F1", "")
                    Call CoReport.ISEC_CoPrintDataField("TDANBOU", "")

                    ' Hh, hK4-1 and hK5-1 close this group, as Hc, cK4-1 and cK5-1 close the
                    ' other.
                    Call CoReport.ISEC_CoPrintDataField("Hh", "")
                    Call CoReport.ISEC_CoPrintDataField("hK4-1", "")
                    Call CoReport.ISEC_CoPrintDataField("hK5-1", "")
                End If
                If piCalc = 3 Then
                    ' Compared with NM26's second group, this one drops RD5, RD6, A3, C4 and rHc,
                    ' and adds plain Hc.
                    Call CoReport.ISEC_CoPrintDataField("qm1", "")
                    Call CoReport.ISEC_CoPrintDataField("Hc-2", "")
                    Call CoReport.ISEC_CoPrintDataField("qm", "")
                    Call CoReport.ISEC_CoPrintDataField("Hc-1", "")

                    Call CoReport.ISEC_CoPrintDataField("RD1", "")
                    Call CoReport.ISEC_CoPrintDataField("RD2", "")
                    Call CoReport.ISEC_CoPrintDataField("A1", "")
                    Call CoReport.ISEC_CoPrintDataField("A2", "")

                    Call CoReport.ISEC_CoPrintDataField("C1", "")
                    Call CoReport.ISEC_CoPrintDataField("C2", "")
                    Call CoReport.ISEC_CoPrintDataField("C3", "")
                    Call CoReport.ISEC_CoPrintDataField("C5", "")
                    Call CoReport.ISEC_CoPrintDataField("REIBOU", "")

                    Call CoReport.ISEC_CoPrintDataField("D1", "")
                    Call CoReport.ISEC_CoPrintDataField("TREIBOU", "")

                    Call CoReport.ISEC_CoPrintDataField("Hc", "") '小計
                    Call CoReport.ISEC_CoPrintDataField("cK4-1", "")
                    Call CoReport.ISEC_CoPrintDataField("cK5-1", "")
                End If

                '****M27****2014/04/01
            Case "M27.CFX"
                ' M27 passes only the qh, Hh and K names: seven calls in each group, with both the
                ' -1 and -2 hK and cK names.
                If piCalc = 2 Then
                    Call CoReport.ISEC_CoPrintDataField("qh", "")
                    Call CoReport.ISEC_CoPrintDataField("Hh-1", "")
                    Call CoReport.ISEC_CoPrintDataField("Hh", "")
                    Call CoReport.ISEC_CoPrintDataField("hK4-1", "")
                    Call CoReport.ISEC_CoPrintDataField("hK4-2", "")
                    Call CoReport.ISEC_CoPrintDataField("hK5-1", "")
                    Call CoReport.ISEC_CoPrintDataField("hK5-2", "")
                End If
                If piCalc = 3 Then
                    ' Worked example: piCalc = 3 on M27 blanks qm, Hc-1, Hc and the four cK names.
                    ' It keeps qh, Hh-1, Hh and the four hK names.
                    Call CoReport.ISEC_CoPrintDataField("qm", "")
                    Call CoReport.ISEC_CoPrintDataField("Hc-1", "")
                    Call CoReport.ISEC_CoPrintDataField("Hc", "") '小計
                    Call CoReport.ISEC_CoPrintDataField("cK4-1", "")
                    Call CoReport.ISEC_CoPrintDataField("cK4-2", "")
                    Call CoReport.ISEC_CoPrintDataField("cK5-1", "")
                    Call CoReport.ISEC_CoPrintDataField("cK5-2", "")
                End If
                '****M28****2014/04/20
            Case "M28.CFX"
                ' M28 clears a subset of the NM29 lists. The qh, Hh and hK fields are left
                ' untouched here.
                If piCalc = 2 Then

                    ' M28's groups make 11 calls each. This group is the B, RD, E, DANBOU, F1 and
                    ' TDANBOU part of NM29's first group, with B1 and B2 passed before RD3 and
                    ' RD4.
                    Call CoReport.ISEC_CoPrintDataField("B1", "")
                    Call CoReport.ISEC_CoPrintDataField("B2", "")
                    Call CoReport.ISEC_CoPrintDataField("RD3", "")
                    Call CoReport.ISEC_CoPrintDataField("RD4", "")

                    Call CoReport.ISEC_CoPrintDataField("E1", "")
                    Call CoReport.ISEC_CoPrintDataField("E2", "")
                    Call CoReport.ISEC_CoPrintDataField("E3", "")
                    ' E4 is skipped here as on NM29, so M28 and NM29 pass the same four E names.
                    Call CoReport.ISEC_CoPrintDataField("E5", "")
                    Call CoReport.ISEC_CoPrintDataField("DANBOU", "")

                    Call CoReport.ISEC_CoPrintDataField("F1", "")
                    Call CoReport.ISEC_CoPrintDataField("TDANBOU", "")

                End If
                If piCalc = 3 Then
                    ' This group is the A, RD, C, REIBOU, D1 and TREIBOU part of NM29's second
                    ' group. As there, C1 to C3 and C5 are passed without C4.
                    Call CoReport.ISEC_CoPrintDataField("A1", "")
                    Call CoReport.ISEC_CoPrintDataField("A2", "")
                    Call CoReport.ISEC_CoPrintDataField("RD1", "")
                    Call CoReport.ISEC_CoPrintDataField("RD2", "")
                    Call CoReport.ISEC_CoPrintDataField("C1", "")
                    Call CoReport.ISEC_CoPrintDataField("C2", "")
                    Call CoReport.ISEC_CoPrintDataField("C3", "")
                    Call CoReport.ISEC_CoPrintDataField("C5", "")
                    Call CoReport.ISEC_CoPrintDataField("REIBOU", "")
                    Call CoReport.ISEC_CoPrintDataField("D1", "")
                    Call CoReport.ISEC_CoPrintDataField("TREIBOU", "")
                End If

                '****M29-1****
            Case "M29-1.CFX"
                ' M29-1 and the NM31 forms below clear identical lists. Field names are passed
                ' exactly as written, with mixed case such as TotalHc1 next to TotalHC2, so keep
                ' each spelling when editing.
                If piCalc = 2 Then
                    ' Each group makes nine calls. Each name here has a partner in the other group
                    ' with h swapped for c or H for C, such as CapaH with CapaC and OAhr with
                    ' OAcr. LR is the exception: LR2 is blanked here and LR1 there.
                    Call CoReport.ISEC_CoPrintDataField("TotalHh1", "")
                    Call CoReport.ISEC_CoPrintDataField("CapaH", "")
                    Call CoReport.ISEC_CoPrintDataField("DaisuuH", "")
                    Call CoReport.ISEC_CoPrintDataField("OAhr", "")
                    Call CoReport.ISEC_CoPrintDataField("HKhr", "")
                    Call CoReport.ISEC_CoPrintDataField("Hho3-1", "")
                    Call CoReport.ISEC_CoPrintDataField("TotalHh2", "")
                    Call CoReport.ISEC_CoPrintDataField("LR2", "")
                    Call CoReport.ISEC_CoPrintDataField("Hho3-2", "")
                End If
                If piCalc = 3 Then
                    ' Worked example: piCalc = 3 on M29-1 blanks TotalHc1 through Hco3-2, nine
                    ' names, and keeps all nine piCalc = 2 names. piCalc = 2 does the reverse.
                    Call CoReport.ISEC_CoPrintDataField("TotalHc1", "")
                    Call CoReport.ISEC_CoPrintDataField("CapaC", "")
                    Call CoReport.ISEC_CoPrintDataField("DaisuuC", "")
                    Call CoReport.ISEC_CoPrintDataField("OAcr", "")
                    Call CoReport.ISEC_CoPrintDataField("HKcr", "")
                    Call CoReport.ISEC_CoPrintDataField("Hco3-1", "")
                    Call CoReport.ISEC_CoPrintDataField("TotalHC2", "")
                    Call CoReport.ISEC_CoPrintDataField("LR1", "")
                    Call CoReport.ISEC_CoPrintDataField("Hco3-2", "")
                End If
                '****M29-1 END****
                '****NM31****
            Case "NM31-1.CFX", "NM31-3.CFX"
                ' NM31-1 and NM31-3 share this Case, and its lists are the same as the M29-1
                ' lists.
                If piCalc = 2 Then

                    ' The NM31 lists are a separate copy of the M29-1 lists, not a shared call.
                    ' Only NM31-1 and NM31-3 reach them.
                    Call CoReport.ISEC_CoPrintDataField("TotalHh1", "")
                    Call CoReport.ISEC_CoPrintDataField("CapaH", "")
                    Call CoReport.ISEC_CoPrintDataField("DaisuuH", "")
                    Call CoReport.ISEC_CoPrintDataField("OAhr", "")
                    Call CoReport.ISEC_CoPrintDataField("HKhr", "")
                    Call CoReport.ISEC_CoPrintDataField("Hho3-1", "")
                    Call CoReport.ISEC_CoPrintDataField("TotalHh2", "")
                    Call CoReport.ISEC_CoPrintDataField("LR2", "")
                    Call CoReport.ISEC_CoPrintDataField("Hho3-2", "")
                End If

                If piCalc = 3 Then
                    ' As on M29-1, neither test here reads plSyukei, so plSyukei = 20101 alone
                    ' blanks nothing on the NM31 forms.
                    Call CoReport.ISEC_CoPrintDataField("TotalHc1", "")
                    Call CoReport.ISEC_CoPrintDataField("CapaC", "")
                    Call CoReport.ISEC_CoPrintDataField("DaisuuC", "")
                    Call CoReport.ISEC_CoPrintDataField("OAcr", "")
                    Call CoReport.ISEC_CoPrintDataField("HKcr", "")
                    Call CoReport.ISEC_CoPrintDataField("Hco3-1", "")
                    Call CoReport.ISEC_CoPrintDataField("TotalHC2", "")
                    Call CoReport.ISEC_CoPrintDataField("LR1", "")
                    Call CoReport.ISEC_CoPrintDataField("Hco3-2", "")
                End If

                '****共通処理END****
        End Select

        ' Setting CoReport to Nothing drops only this local reference. GBLCoRep still holds the
        ' report object, with the cleared fields, for printing.
        CoReport = Nothing
        ' The name given here matches the one passed to ZZEnt at the start. Keep the two strings
        ' the same if either is changed.
        GBLDebugTrace.ZZExit("gDisablePrnByCalc")

    End Sub
End Module
