' Decides which calc number's printed content stays on a report. One function filters a string by
' calc number, and one sub blanks the fields of a given row for a given calc number. The sub reads
' the shared GBLPrintingFormName to choose which set of field names applies, so that name must be
' set to the form being printed before the sub is called. Every blank is written through the
' shared AppMain.GBLCoRep object by passing a field name, an empty string and 0 to
' ISEC_CoPrintDataField. Field names are built by appending the row number, and on some forms also
' a "-1" to "-4" suffix or a doubled row index.
Imports System.Windows.Forms
Imports Hos.CnView
Imports Hos.CnDraw

Partial Module AceSanteiDspSub

    '********************************************************************************
    '*  [機能]  １ＣＡＬＣ又は２ＣＡＬＣを出力する内容にする
    '*  [返値]  pcStr   : 返値   
    '*  [引数]  pcStr      = 変換文字列
    '*          piCalc     = 出力するCalc番号(1,2,3)
    '*          piCalc2    = 表示するCalc番号(1,2,3)
    '*                       piCalc2 = 1の場合、すべてCalc表示
    '********************************************************************************
    Public Function gcGetStringByCalc(ByVal pcStr As String, ByVal piCalc As Short, ByVal piCalc2 As Short) As String

        ' Returns the string unchanged when piCalc2 is 1 (show every calc) or when the two calc
        ' numbers match, so ("120", 2, 1) and ("120", 2, 2) both give "120".
        If piCalc2 = 1 Or piCalc = piCalc2 Then
            gcGetStringByCalc = pcStr
        Else
            ' Any other pairing yields an empty string, so ("120", 2, 3) prints nothing.
            gcGetStringByCalc = ""
        End If

    End Function

    '********************************************************************************
    ' [機能]  指定された行に出力されている診療行為項目名・点数等を1CAL,2CAL,
    '         No1項目名・点数,No2項目名・点数を無効にする.
    ' [引数]  piRow      :   行
    '         piCalc     :   出力するCalc番号(1,2,3)
    ' [機能] (04.11.18)ACEで表示する２ARBを２ARBの点数とNo.1の点数に分けて出力するため、
    '         メソッドでの処理に切り離し
    '********************************************************************************
    Public Sub gDisablePrnRowByCalc(ByVal piRow As Short, ByVal piCalc As Short, Optional ByVal plSyukei As Integer = -1)
        ' Shared counter for the suffix loops and the doubled-row loops below.
        Dim i As Short

        ' The same label is passed to ZZExit at the end, so the trace entry and exit pair up.
        Call AppMain.GBLDebugTrace.ZZEnt("gDisablePrnByCalc")

        With AppMain.GBLCoRep

            ' Form names not listed below fall through with no field cleared. With the default
            ' plSyukei, piCalc = 1 clears nothing on any form.
            Select Case GBLPrintingFormName
                Case "M20.CFX"          'NM19縦 1級出張鍼灸同意
                    ' Row numbers are appended as text, so piRow = 5 blanks "hTH5", "qfhTH5",
                    ' "qfhTHN5" and "tww5".
                    If piCalc = 2 Then  '2CAL情報

                        Call .ISEC_CoPrintDataField("hTH" & piRow, "", 0)
                        Call .ISEC_CoPrintDataField("qfhTH" & piRow, "", 0)
                        Call .ISEC_CoPrintDataField("qfhTHN" & piRow, "", 0)
                        Call .ISEC_CoPrintDataField("tww" & piRow, "", 0)

                    ElseIf piCalc = 3 Then  '3CAL情報

                        Call .ISEC_CoPrintDataField("cSH" & piRow, "", 0)
                        Call .ISEC_CoPrintDataField("cTH" & piRow, "", 0)
                        Call .ISEC_CoPrintDataField("cSHF" & piRow, "", 0)
                        Call .ISEC_CoPrintDataField("qfcSH" & piRow, "", 0)
                        Call .ISEC_CoPrintDataField("qfcSHN" & piRow, "", 0)
                        Call .ISEC_CoPrintDataField("qfcTH" & piRow, "", 0)
                        Call .ISEC_CoPrintDataField("qfcTHN" & piRow, "", 0)
                        Call .ISEC_CoPrintDataField("tcw" & piRow, "", 0)

                    End If

                Case "NM22.CFX"         'NM22 1級出張鍼灸同意
                    If piCalc = 2 Then  '2CAL情報

                        Call .ISEC_CoPrintDataField("hTH" & piRow, "", 0)
                        Call .ISEC_CoPrintDataField("qfhTH" & piRow, "", 0)
                        Call .ISEC_CoPrintDataField("qfhTHN" & piRow, "", 0)
                        Call .ISEC_CoPrintDataField("tww" & piRow, "", 0)

                    ElseIf piCalc = 3 Then  '3CAL情報

                        ' This form splits three per-row fields into four suffixed copies, so
                        ' piRow = 4 clears "cSH4-1" through "cSH4-4", and likewise for cTH and
                        ' cSHF. The remaining fields carry no suffix.
                        For i = 1 To 4

                            Dim cMonth As String = "-" & CStr(i)

                            Call .ISEC_CoPrintDataField("cSH" & piRow & cMonth, "", 0)
                            Call .ISEC_CoPrintDataField("cTH" & piRow & cMonth, "", 0)
                            Call .ISEC_CoPrintDataField("cSHF" & piRow & cMonth, "", 0)
                        Next

                        Call .ISEC_CoPrintDataField("qfcSH" & piRow, "", 0)
                        Call .ISEC_CoPrintDataField("qfcSHN" & piRow, "", 0)
                        Call .ISEC_CoPrintDataField("qfcTH" & piRow, "", 0)
                        Call .ISEC_CoPrintDataField("qfcTHN" & piRow, "", 0)
                        Call .ISEC_CoPrintDataField("tcw" & piRow, "", 0)

                    End If

                Case "M9.CFX"           '管理料(件数)

                    '件数表示行もCaLCでなく入力がある行に詰めているため、行削除はすでに完了している
                    '2回適用外とする場合、すなわちcaru-calcを2行考慮するため
                    If piCalc = 2 Or plSyukei = 30102 Or plSyukei = 30202 Then

                        Call .ISEC_CoPrintDataField("O" & piRow, "", 0)    '項目
                        Call .ISEC_CoPrintDataField("P" & piRow, "", 0)    '回数
                        Call .ISEC_CoPrintDataField("Q" & piRow, "", 0)    '点数

                    End If

                    '多数回該当(慢性疼痛)以外は、3CAL情報
                    If plSyukei = 20101 Or piCalc = 3 Then

                        Call .ISEC_CoPrintDataField("E" & piRow, "", 0)    '項目
                        Call .ISEC_CoPrintDataField("F" & piRow, "", 0)    '同月内回数
                        Call .ISEC_CoPrintDataField("G" & piRow, "", 0)    '合計回数
                        Call .ISEC_CoPrintDataField("H" & piRow, "", 0)    '保険
                        Call .ISEC_CoPrintDataField("I" & piRow, "", 0)    '公費
                        Call .ISEC_CoPrintDataField("J" & piRow, "", 0)    '点数

                    End If

                Case "NM9.CFX", "NM9-1.CFX"           '管理料(件数)

                    '件数表示行もCaLCでなく入力がある行に詰めているため、行削除はすでに完了している
                    '2回適用外とする場合、すなわちcaru-calcを2行考慮するため
                    If piCalc = 2 Or plSyukei = 30102 Or plSyukei = 30202 Then

                        Call .ISEC_CoPrintDataField("N" & piRow, "", 0)    'No
                        Call .ISEC_CoPrintDataField("O" & piRow, "", 0)    '項目
                        Call .ISEC_CoPrintDataField("P" & piRow, "", 0)    '回数
                        Call .ISEC_CoPrintDataField("Q" & piRow, "", 0)    '点数
                        Call .ISEC_CoPrintDataField("R" & piRow, "", 0)    '金額

                    End If

                    '多数回該当(慢性疼痛)以外は、3CAL情報
                    If plSyukei = 20101 Or piCalc = 3 Then

                        For i = 1 To 4

                            Dim cMonth As String = "-" & CStr(i)

                            Call .ISEC_CoPrintDataField("E" & piRow & cMonth, "", 0)    '項目1
                            Call .ISEC_CoPrintDataField("F" & piRow & cMonth, "", 0)    '項目2
                            Call .ISEC_CoPrintDataField("G" & piRow & cMonth, "", 0)    '項目3
                            Call .ISEC_CoPrintDataField("H" & piRow & cMonth, "", 0)    '項目4

                        Next

                        Call .ISEC_CoPrintDataField("I" & piRow, "", 0)    '件数
                        ' Only the NM9-1 variant carries the S field, so the shared branch checks
                        ' the form name again.
                        If GBLPrintingFormName = "NM9-1.CFX" Then
                            Call .ISEC_CoPrintDataField("S" & piRow, "", 0)    '公費
                        End If

                    End If

                Case "M19.CFX", "MN19.CFX"        '施術報告

                    If piCalc = 2 Then  '2CAL情報

                        ' These fields use two printed lines per row, at index 2 * piRow - 1 + i,
                        ' so piRow = 3 clears "AF5" and "AF6". The & operator binds looser than
                        ' the arithmetic, so the index is computed before it is appended.
                        For i = 0 To 1
                            Call .ISEC_CoPrintDataField("AF" & 2 * piRow - 1 + i, "", 0)
                            Call .ISEC_CoPrintDataField("AG" & 2 * piRow - 1 + i, "", 0)
                            Call .ISEC_CoPrintDataField("AH" & 2 * piRow - 1 + i, "", 0)
                            Call .ISEC_CoPrintDataField("AN" & 2 * piRow - 1 + i, "", 0)
                        Next

                        ' AK, AL, CB and CC are indexed by piRow itself, not by the doubled index.
                        Call .ISEC_CoPrintDataField("AK" & piRow, "", 0)
                        Call .ISEC_CoPrintDataField("AL" & piRow, "", 0)
                        Call .ISEC_CoPrintDataField("CB" & piRow, "", 0)
                        Call .ISEC_CoPrintDataField("CC" & piRow, "", 0)

                    End If

                    '多数回該当(慢性疼痛)以外は、3CAL情報
                    If plSyukei = 20101 Or piCalc = 3 Then

                        ' As on the M9 forms, plSyukei = 20101 extends this clearing to piCalc =
                        ' 2. piRow = 1 clears "AC1" and "AC2".
                        For i = 0 To 1
                            Call .ISEC_CoPrintDataField("AC" & 2 * piRow - 1 + i, "", 0)
                            Call .ISEC_CoPrintDataField("AD" & 2 * piRow - 1 + i, "", 0)
                            Call .ISEC_CoPrintDataField("AE" & 2 * piRow - 1 + i, "", 0)
                            Call .ISEC_CoPrintDataField("AM" & 2 * piRow - 1 + i, "", 0)
                        Next

                        Call .ISEC_CoPrintDataField("AI" & piRow, "", 0)    '回数
                        Call .ISEC_CoPrintDataField("AJ" & piRow, "", 0)

                    End If

                Case "M24.CFX"           'おやじ縦

                    ' The 2CAL and 3CAL checks are separate Ifs, but they cannot both hold because
                    ' piCalc has only one value.
                    If piCalc = 2 Then  '2CAL情報(縦)
                        Call .ISEC_CoPrintDataField("EU" & piRow, "", 0)
                        Call .ISEC_CoPrintDataField("ED" & piRow, "", 0)
                        Call .ISEC_CoPrintDataField("LU" & piRow, "", 0)

                        Call .ISEC_CoPrintDataField("HH" & piRow, "", 0)
                        Call .ISEC_CoPrintDataField("II" & piRow, "", 0)
                        Call .ISEC_CoPrintDataField("JJ" & piRow, "", 0)
                        Call .ISEC_CoPrintDataField("KK" & piRow, "", 0)
                        Call .ISEC_CoPrintDataField("LL" & piRow, "", 0)
                        Call .ISEC_CoPrintDataField("MM" & piRow, "", 0)
                        Call .ISEC_CoPrintDataField("NN" & piRow, "", 0)
                        Call .ISEC_CoPrintDataField("OO" & piRow, "", 0)
                        Call .ISEC_CoPrintDataField("OOD" & piRow, "", 0)  '計の期間項目 40元号対応
                        Call .ISEC_CoPrintDataField("OOU" & piRow, "", 0)
                        Call .ISEC_CoPrintDataField("PP" & piRow, "", 0)
                        Call .ISEC_CoPrintDataField("QQ" & piRow, "", 0)
                    End If

                    If piCalc = 3 Then  '3CAL情報(縦)
                        Call .ISEC_CoPrintDataField("DU" & piRow, "", 0)
                        Call .ISEC_CoPrintDataField("DD" & piRow, "", 0)
                        Call .ISEC_CoPrintDataField("F" & piRow, "", 0)
                    End If

                Case "M29-1.CFX", "NM31-1.CFX", "NM31-3.CFX"

                    'Mod 2008/07/31(H20診療報酬改定対応)
                    If (piCalc = 2 And piRow >= 18) Or (piCalc = 3 And piRow < 18) Then

                        ' Rows 18 and above are cleared for piCalc = 2, and rows below 18 for
                        ' piCalc = 3. For example, piRow = 20 with piCalc = 2 clears D20 to H20,
                        ' while piRow = 20 with piCalc = 3 clears nothing. plSyukei plays no part
                        ' on these forms.
                        Call .ISEC_CoPrintDataField("D" & piRow, "", 0)
                        Call .ISEC_CoPrintDataField("E" & piRow, "", 0)
                        Call .ISEC_CoPrintDataField("F" & piRow, "", 0)
                        Call .ISEC_CoPrintDataField("G" & piRow, "", 0)
                        Call .ISEC_CoPrintDataField("H" & piRow, "", 0)
                    End If

                Case "M29-2.CFX", "NM31-2.CFX", "NM31-4.CFX"

                    'Mod 2008/07/31(H20診療報酬改定対応)
                    If (piCalc = 2 And piRow >= 18) Or (piCalc = 3 And piRow < 18) Then

                        ' Same row split at 18 as the previous forms, over fields C to F instead
                        ' of D to H.
                        Call .ISEC_CoPrintDataField("C" & piRow, "", 0)
                        Call .ISEC_CoPrintDataField("D" & piRow, "", 0)
                        Call .ISEC_CoPrintDataField("E" & piRow, "", 0)
                        Call .ISEC_CoPrintDataField("F" & piRow, "", 0)
                    End If

            End Select

        End With

        ' Reached on every normal return, including when no form name matched.
        Call AppMain.GBLDebugTrace.ZZExit("gDisablePrnByCalc")

    End Sub

End Module
