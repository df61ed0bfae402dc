' Fills report-form fields for package air-conditioner calculation sheets through
' GBLCoRep.ISEC_CoPrintDataField, one equipment record per call, and outputs each page with
' ISEC_CoPrintOut. PrnACP21 writes the load and equipment summary, and PrnACP23 writes the
' selection table with its correction-factor arithmetic and drawn circle marks. PrnACP24N writes
' both sets on one form and hands the outdoor-air block to gPrnGsExpress. The three print
' functions end the same way: on a cancel from frmMPrn8 they output the page, call
' ISEC_ExceptionTerm and return 9. Otherwise they call gDisablePrnByCalc and the header/footer
' writer, print, and advance the caller's ByRef progress counter. SortACPDATA orders parallel
' arrays of room keys and record numbers by key.
Option Strict Off
Option Explicit On
Module MPrnACP

    ''' <summary>
    ''' Ａｃｐデータをソートする
    ''' </summary>
    ''' <param name="ROOMKigou">Ａｃｐの参照している室記号</param>
    ''' <param name="acprec">Ａｃｐデータのレコード番号</param>
    ''' <param name="JCNT">該当Ａｃｐデータの件数</param>
    ''' <remarks></remarks>
    Public Sub SortACPDATA(ByRef ROOMKigou() As String, ByRef acprec() As Short, ByRef JCNT As Short)

        Dim I As Integer 'ﾙｰﾌﾟｶｳﾝﾄ
        Dim J As Integer 'ﾙｰﾌﾟｶｳﾝﾄ

        For I = 1 To JCNT - 1
            For J = I + 1 To JCNT
                ' Strict greater-than means equal keys are never exchanged. This is a string
                ' comparison, not a numeric one, so a key "10" sorts before "9".
                If ROOMKigou(I) > ROOMKigou(J) Then
                    'ソート
                    Swap.ISwap(acprec(I), acprec(J)) 'パイプデータのレコード
                    Swap.CSwap(ROOMKigou(I), ROOMKigou(J)) '親機種のキー
                End If
            Next J
        Next I

    End Sub

    ''' <summary>
    ''' 空気熱源ヒートポンプパッケージ形空気調和機の算定書
    ''' </summary>
    ''' <param name="ACPI">機器表レコード</param>
    ''' <param name="ROOM">機器が設置されている室情報</param>
    ''' <param name="KEITO">空調系統情報</param>
    ''' <param name="MeterCNT">プログレスバー カウンタ</param>
    ''' <param name="MeterMax">プログレスバー Max値</param>
    ''' <returns></returns>
    ''' <remarks>ACPI23</remarks>
    Public Function PrnACP23(ByRef ACPI As typAcp.ACPInformRec, ByRef ROOM As typAcr.RoomConditionRec, ByRef KEITO As typAck.KeitouInformRec, ByRef MeterCNT As Short, ByRef MeterMax As Short) As Short

        ' OA(1) to OA(3) are the three divisors of Plan.Hc and OA(4) to OA(6) the three divisors
        ' of Plan.hh, each a machine value divided by 100; element 0 is not used.
        Dim OA(6) As Single
        Dim YMD As String
        Dim WORVAL As String
        Dim KCUN As String
        Dim Len2 As Short
        Dim ii As Short
        Dim k2 As Short
        Dim InsData As Double
        Dim Takasa1 As Integer
        Dim KAS2 As Integer
        Dim HEATER As Integer
        ' DCAcpR is an Integer, so the quotients stored in it below lose their fractional part.
        Dim DCAcpR As Integer '総出力
        Dim wRet As Integer

        ' Entry trace, paired with the ZZExit call at the end of the function.
        With GBLDebugTrace
            .ZZEnt("PrnACP23")
        End With

        ' The return value is overwritten by every field write that follows, so the caller sees
        ' only the status of the last assignment. That is the final ISEC_CoPrintOut on the normal
        ' path, or 9 on cancel.
        PrnACP23 = 0 '正常

        ' Only Syurui 2 and Syurui 3 or 4 set TITLE and TITLE-2. Any other Syurui, including 1,
        ' leaves both title fields unwritten.
        Select Case ACPI.Syurui
            '--- CHK CAS
            Case 2 'CAS
                YMD = "空冷式パッケージ形空気調和機の算定"
                PrnACP23 = GBLCoRep.ISEC_CoPrintDataField("TITLE", YMD)
                YMD = "空冷式パッケージ形空気調和機（選定表）"
                PrnACP23 = GBLCoRep.ISEC_CoPrintDataField("TITLE-2", YMD)
                '--- CHK CAE
            Case 3, 4 'TEAC, TERMINALCAE
                YMD = "空気熱源ヒートポンプパッケージ形空気調和機の算定"
                PrnACP23 = GBLCoRep.ISEC_CoPrintDataField("TITLE", YMD)
                YMD = "空気熱源ヒートポンプパッケージ形空気調和機（選定表）"
                PrnACP23 = GBLCoRep.ISEC_CoPrintDataField("TITLE-2", YMD)
        End Select

        PrnACP23 = GBLCoRep.ISEC_CoPrintDataField("KIGOU", KEITO.Kigou)
        PrnACP23 = GBLCoRep.ISEC_CoPrintDataField("KEITOU", KEITO.Meisyou)

        ' A RoomRecNo of 0 skips the floor, room key and room name fields, so ROOM is not read at
        ' all in that case.
        If ACPI.RoomRecNo <> 0 Then
            PrnACP23 = GBLCoRep.ISEC_CoPrintDataField("KAI", ROOM.ROOM.Kai)
            PrnACP23 = GBLCoRep.ISEC_CoPrintDataField("SITUKIGOU", ROOM.ROOM.Kigou)
            PrnACP23 = GBLCoRep.ISEC_CoPrintDataField("SITUMEI", ROOM.ROOM.Meisyou)
        End If

        With ACPI.Machine
            ' The model text from PACKATA is right-trimmed and laid into KCUN, a 26-character
            ' buffer of spaces, in a way that depends on Syurui.
            WORVAL = RTrim(PACKATA(ACPI.Syurui, ACPI.Plan.Kata))
            KCUN = Space(26)
            Len2 = Len(WORVAL)
            ii = 1
            Select Case ACPI.Syurui
                Case 1, 2, 3 'TERMINALCAV, CAS, TEAC
                    ' For Syurui 1 to 3 the characters are spread out. Mid with length 2 keeps the
                    ' character and one space of the three-character replacement, then ii moves on
                    ' by 2, and the last character is written alone. "ABC" becomes "A B C".
                    ' Writing stops once ii passes 26, so at most 13 characters fit.
                    For k2 = 1 To Len2
                        If ii > Len(KCUN) Then Exit For
                        If k2 = Len2 Then
                            Mid(KCUN, ii, 1) = Mid(WORVAL, k2, 1)
                        Else
                            Mid(KCUN, ii, 2) = Mid(WORVAL, k2, 1) & "  "
                            ii = ii + 2
                        End If
                    Next
                ' Syurui 4 copies the text without spacing; the Mid statement replaces at most 26
                ' characters and never lengthens KCUN. Any other Syurui leaves KCUN all spaces, so
                ' KEISIKI prints empty after RTrim.
                Case 4 'TERMINALCAE
                    Mid(KCUN, ii, 26) = WORVAL
            End Select

            PrnACP23 = GBLCoRep.ISEC_CoPrintDataField("KEISIKI", RTrim(KCUN))

            ' Hc and hh pass through W_to_kW before strform with width 5 and one decimal. Kouteisa
            ' and haikan below are formatted as stored.
            InsData = ACPI.Plan.Hc
            YMD = Strf_.strform(W_to_kW(InsData), 5, 1)
            PrnACP23 = GBLCoRep.ISEC_CoPrintDataField("REIBOU", YMD)
            InsData = ACPI.Plan.hh
            YMD = Strf_.strform(W_to_kW(InsData), 5, 1)
            PrnACP23 = GBLCoRep.ISEC_CoPrintDataField("DANBOU", YMD)

            InsData = ACPI.Plan.Kouteisa
            YMD = Strf_.strform(InsData, 5, 1)
            PrnACP23 = GBLCoRep.ISEC_CoPrintDataField("KOUTEISAa", YMD)

            InsData = ACPI.Plan.haikan
            YMD = Strf_.Strf(InsData, 4)
            PrnACP23 = GBLCoRep.ISEC_CoPrintDataField("REIBAI", YMD)

            ' hour counts from 1 while soDB and soWB are indexed from 0, so hour 1 reads
            ' element 0. An hour of 0 would index -1 and fail.
            InsData = Gbl_OND.Gbl_Mech_PlanCondMan.soDB(ACPI.Plan.hour - 1)
            PrnACP23 = GBLCoRep.ISEC_CoPrintDataField("RD1", Strf_.Strf(InsData, 4, 1))
            InsData = Gbl_OND.Gbl_Mech_PlanCondMan.soWB(ACPI.Plan.hour - 1)
            PrnACP23 = GBLCoRep.ISEC_CoPrintDataField("RD2", Strf_.Strf(InsData, 4, 1))
            ' RD3 and RD4 come from the single values woDB and woWB rather than from the
            ' hour-indexed arrays.
            InsData = Gbl_OND.Gbl_Mech_PlanCondMan.woDB
            PrnACP23 = GBLCoRep.ISEC_CoPrintDataField("RD3", Strf_.Strf(InsData, 4, 1))
            InsData = Gbl_OND.Gbl_Mech_PlanCondMan.woWB
            PrnACP23 = GBLCoRep.ISEC_CoPrintDataField("RD4", Strf_.Strf(InsData, 4, 1))
            '--- CHK CAS
            InsData = ACPI.Plan.AcCEDB
            PrnACP23 = GBLCoRep.ISEC_CoPrintDataField("RD5", Strf_.Strf(InsData, 4, 1))
            InsData = ACPI.Plan.AcCEWB
            PrnACP23 = GBLCoRep.ISEC_CoPrintDataField("RD6", Strf_.Strf(InsData, 4, 1))
            '--- CHK CAE
            InsData = ACPI.Plan.AcHEDB
            PrnACP23 = GBLCoRep.ISEC_CoPrintDataField("RD7", Strf_.Strf(InsData, 4, 1))
            InsData = ACPI.Plan.AcHEWB
            PrnACP23 = GBLCoRep.ISEC_CoPrintDataField("RD8", Strf_.Strf(InsData, 4, 1))

            ' Syurui 1 draws no compressor-position mark. For other types, CompresPos 1 and 2 draw
            ' a circle at two x positions on the same row, and any other value draws nothing.
            If ACPI.Syurui <> 1 Then
                If ACPI.Machine.CompresPos = 1 Then
                    Call DrawCIRCLE(6980, 9340, 120)
                End If
                If ACPI.Machine.CompresPos = 2 Then
                    Call DrawCIRCLE(8560, 9340, 120)
                End If
            End If

            ' Only Hz values of exactly 50 or 60 draw a mark; any other value leaves both
            ' positions unmarked.
            If ACPI.Plan.Hz = 50 Then
                Call DrawCIRCLE(6980, 10340, 120)
            End If

            If ACPI.Plan.Hz = 60 Then
                Call DrawCIRCLE(8560, 10340, 120)
            End If

            ' A stored value of 95 becomes 0.95 here and prints as 0.950 with three decimals. The
            ' same six values are printed again in the C and E rows.
            OA(1) = .OAcr / 100
            InsData = OA(1)
            PrnACP23 = GBLCoRep.ISEC_CoPrintDataField("A1", Strf_.Strf(InsData, 5, 3))
            OA(2) = .IAcr / 100
            InsData = OA(2)
            PrnACP23 = GBLCoRep.ISEC_CoPrintDataField("A2", Strf_.Strf(InsData, 5, 3))
            OA(3) = .HKcr / 100
            InsData = OA(3)
            PrnACP23 = GBLCoRep.ISEC_CoPrintDataField("A3", Strf_.Strf(InsData, 5, 3))
            OA(4) = .OAhr / 100
            InsData = OA(4)
            PrnACP23 = GBLCoRep.ISEC_CoPrintDataField("B1", Strf_.Strf(InsData, 5, 3))
            OA(5) = .IAhr / 100
            InsData = OA(5)
            PrnACP23 = GBLCoRep.ISEC_CoPrintDataField("B2", Strf_.Strf(InsData, 5, 3))
            OA(6) = .HKhr / 100
            InsData = OA(6)
            PrnACP23 = GBLCoRep.ISEC_CoPrintDataField("B3", Strf_.Strf(InsData, 5, 3))
            InsData = ACPI.Plan.Hc
            PrnACP23 = GBLCoRep.ISEC_CoPrintDataField("C1", Strf_.strform(W_to_kW(InsData), 5, 1))
            InsData = OA(1)
            PrnACP23 = GBLCoRep.ISEC_CoPrintDataField("C2", Strf_.Strf(InsData, 5, 3))
            InsData = OA(2)
            PrnACP23 = GBLCoRep.ISEC_CoPrintDataField("C3", Strf_.Strf(InsData, 5, 3))
            InsData = OA(3)
            PrnACP23 = GBLCoRep.ISEC_CoPrintDataField("C4", Strf_.Strf(InsData, 5, 3))

            ' DCAcpR is reset to 0 so that a zero factor leaves C5 at zero instead of dividing by
            ' zero. With Hc = 10000 and factors 0.95, 1.00 and 0.90, the product is 0.855 and the
            ' quotient about 11695.9. That quotient passes through DROUND with 1 and is then
            ' stored in the Integer DCAcpR.
            DCAcpR = 0
            If OA(1) * OA(2) * OA(3) <> 0 Then
                InsData = ACPI.Plan.Hc / (OA(1) * OA(2) * OA(3))
                DCAcpR = DROUND(InsData, 1)
            End If
            ' C5 shows the quotient with three decimals, and D1 shows it again after
            ' RoundExtention, so the two rows can differ.
            PrnACP23 = GBLCoRep.ISEC_CoPrintDataField("C5", Strf_.strform(W_to_kW(DCAcpR), 7, 3))

            DCAcpR = RoundAce.RoundExtention(DCAcpR, 1)
            PrnACP23 = GBLCoRep.ISEC_CoPrintDataField("D1", Strf_.strform(W_to_kW(DCAcpR), 5, 1))

            InsData = ACPI.Plan.hh
            PrnACP23 = GBLCoRep.ISEC_CoPrintDataField("E1", Strf_.strform(W_to_kW(InsData), 5, 1))
            InsData = OA(4)
            PrnACP23 = GBLCoRep.ISEC_CoPrintDataField("E2", Strf_.Strf(InsData, 5, 3))
            InsData = OA(5)
            PrnACP23 = GBLCoRep.ISEC_CoPrintDataField("E3", Strf_.Strf(InsData, 5, 3))
            InsData = OA(6)
            PrnACP23 = GBLCoRep.ISEC_CoPrintDataField("E4", Strf_.Strf(InsData, 5, 3))
            ' The heating side repeats the arithmetic with hh and OA(4) to OA(6). The reset to 0
            ' keeps a zero heating factor from leaving the cooling result in E5.
            DCAcpR = 0
            If OA(4) * OA(5) * OA(6) <> 0 Then
                InsData = ACPI.Plan.hh / (OA(4) * OA(5) * OA(6))
                DCAcpR = DROUND(InsData, 1)
            End If
            PrnACP23 = GBLCoRep.ISEC_CoPrintDataField("E5", Strf_.strform(W_to_kW(DCAcpR), 7, 3))

            DCAcpR = RoundAce.RoundExtention(DCAcpR, 1)
            PrnACP23 = GBLCoRep.ISEC_CoPrintDataField("F1", Strf_.strform(W_to_kW(DCAcpR), 5, 1))

            PrnACP23 = GBLCoRep.ISEC_CoPrintDataField("KATABAN", Trim(.Kataban))

            InsData = .CompreskW
            ' The compressor output is formatted by StrB with two decimals and trimmed, with no
            ' W_to_kW step.
            PrnACP23 = GBLCoRep.ISEC_CoPrintDataField("AYSUKU", Trim(Strf_.StrB(InsData, 5, 2)))

            ' The three Integer locals are printed only after this call. They start at 0, so any
            ' that the call does not set print as 0.
            GetNagasa(.CompreskW, Takasa1, KAS2, HEATER)
            InsData = .CapaC
            PrnACP23 = GBLCoRep.ISEC_CoPrintDataField("TREIBOU", Strf_.strform(W_to_kW(InsData), 5, 1))
            InsData = HEATER
            ' HEATER feeds the NAGASA field, while Takasa1 and KAS2 feed TAKASA1 and TAKASA2
            ' below.
            PrnACP23 = GBLCoRep.ISEC_CoPrintDataField("NAGASA", Strf_.Strf(InsData))
            InsData = .CapaH
            PrnACP23 = GBLCoRep.ISEC_CoPrintDataField("TDANBOU", Strf_.strform(W_to_kW(InsData), 5, 1))
            InsData = Takasa1
            YMD = Strf_.Strf(InsData, 5, 1)
            ' Dropping the last two characters of the one-decimal string leaves the part before
            ' the decimal, so "12.0" would give "12". Strf must return at least two characters, or
            ' Mid gets a negative length and throws.
            YMD = Mid(YMD, 1, Len(YMD) - 2)
            PrnACP23 = GBLCoRep.ISEC_CoPrintDataField("TAKASA1", YMD)
            InsData = KAS2
            YMD = Strf_.Strf(InsData, 5, 1)
            YMD = Mid(YMD, 1, Len(YMD) - 2)
            PrnACP23 = GBLCoRep.ISEC_CoPrintDataField("TAKASA2", YMD)

            ' Syurui 3 or 4 with Hojo 0, and every other Syurui, mark the left position. Only
            ' Syurui 3 or 4 with a nonzero Hojo mark the right one.
            If ACPI.Syurui = 3 Or ACPI.Syurui = 4 Then 'TEAC, TERMINALCAE
                If ACPI.Plan.Hojo = 0 Then
                    Call DrawCIRCLE(7090, 21140, 120)
                Else
                    Call DrawCIRCLE(8340, 21140, 120)
                End If
            Else
                Call DrawCIRCLE(7090, 21140, 120)
            End If

            ' HEATER is written only in the case that marks the right position above: Syurui 3 or
            ' 4 with a nonzero Hojo.
            If ACPI.Syurui = 3 Or ACPI.Syurui = 4 Then 'TEAC, TERMINALCAE
                If ACPI.Plan.Hojo <> 0 Then
                    InsData = .hekW
                    PrnACP23 = GBLCoRep.ISEC_CoPrintDataField("HEATER", Strf_.Strf(InsData, 5, 1))

                End If
            End If
        End With

        'プログレスバー対応 2015/07/23
        If (frmMPrn8.ChkCancel() = True) Then
            ' On cancel the return is fixed at 9. The three following calls report into wRet, so
            ' they never change it. The page still gets TAIOHNEN and is output before
            ' ISEC_ExceptionTerm, and the progress counter is not advanced.
            PrnACP23 = 9 'キャンセル

            wRet = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）")
            wRet = GBLCoRep.ISEC_CoPrintOut()
            wRet = GBLCoRep.ISEC_ExceptionTerm()
        Else
            ' On the normal path gDisablePrnByCalc with the plan's KeisanKubun and the
            ' header/footer write both run before TAIOHNEN is set and the page is output. The
            ' return then becomes ISEC_CoPrintOut's result.
            Call gDisablePrnByCalc(ACPI.Plan.KeisanKubun)
            gPrintHeadFootPageNo(0, 0) 'ヘッダーフッタ情報書き込み

            wRet = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）")
            PrnACP23 = GBLCoRep.ISEC_CoPrintOut()

            ' MeterCNT is ByRef, so the caller's count advances once per printed page. With
            ' MeterCNT 3 and MeterMax 8 the bar gets Int(37.5) = 37. MeterMax must be nonzero,
            ' because an infinite quotient cannot be converted to the Integer Value, and MeterCNT
            ' must not exceed MeterMax, or the value passes 100.
            MeterCNT = MeterCNT + 1
            frmMPrn8.ProgressBar1.Value = Int(MeterCNT / MeterMax * 100) 'プログレスバー設定 2015/07/23
            frmMPrn8.Refresh() 'プログレスバー再描画 2015/07/23
        End If

        ' The exit trace joins the name and the return code with no separator, so a cancelled call
        ' logs "PrnACP239".
        With GBLDebugTrace
            .ZZExit("PrnACP23" & CStr(PrnACP23))
        End With

    End Function


    ''' <summary>
    ''' 空冷式パッケージ形空気調和機の算定書
    ''' </summary>
    ''' <param name="ACPI">機器表レコード</param>
    ''' <param name="KEITO">空調系統情報</param>
    ''' <param name="RoomJH">機器が設置されている室情報</param>
    ''' <param name="Page">ページ数</param>
    ''' <param name="TotalPG">総ページ数</param>
    ''' <param name="MeterCNT">プログレスバー カウンタ</param>
    ''' <param name="MeterMax">プログレスバー Max値</param>
    ''' <returns></returns>
    ''' <remarks>ACPI21</remarks>
    Public Function PrnACP21(ByRef ACPI As typAcp.ACPInformRec, ByRef KEITO As typAck.KeitouInformRec, ByRef RoomJH As typAcr.RoomConditionRec, ByRef Page As Short, ByRef TotalPG As Short, ByRef MeterCNT As Short, ByRef MeterMax As Short) As Short

        Dim CLEN As String
        Dim InsData As Double
        Dim WORVAL As String
        Dim wHCsd As String
        Dim HTSYURUI As String
        Dim YMD As String
        Dim STATUS As Short
        Dim wRet As Short
        ' StrBuff carries the dash placeholder that is printed instead of a value on lines that do
        ' not apply to the record's Syurui, Hojo or StSyurui.
        Dim StrBuff As New AppUtilForDotNet.tFixedLengthString(14)
        Dim DN_bmp As String
        Dim wStrSplitLen As Short
        Dim jj As Short
        Dim wKata1 As String
        Dim wKata2 As String
        Dim STR As String = ""

        With GBLDebugTrace
            .ZZEnt("PrnACP21")
        End With

        DN_bmp = gblAce.GBL_SYSD & "l" & ".bmp" '天井伏図
        STATUS = 0 '正常
        ' Under Option Strict Off the number is stored as the text "90"; each later use assigns
        ' WORVAL again before reading it.
        WORVAL = 90
        HTSYURUI = PACKATA(ACPI.Syurui, ACPI.Plan.Kata)
        ' wStrSplitLen is the 1-based position of the first "(" in the model text, or 0 when there
        ' is none. It chooses between printing the text whole in kata2 and printing it split
        ' across kata1 and kata3.
        wStrSplitLen = InStr(HTSYURUI, "(")
        If wStrSplitLen > 0 Then
            ' The first part drops the character just before "(" and the second runs from "(" to
            ' the end. For "ABCDEFG (X)" the bracket is at 9, giving "ABCDEFG" and "(X)". A "(" in
            ' position 1 would give Left a negative length and throw.
            wKata1 = Microsoft.VisualBasic.Left(HTSYURUI, wStrSplitLen - 2)
            wKata2 = RTrim(Microsoft.VisualBasic.Mid(HTSYURUI, wStrSplitLen))

            ' If Strf_.KlenB measures the first jj characters as more than 14, the split moves
            ' earlier. kata1 keeps the jj-1 characters before that point, and kata2 takes
            ' everything from jj on, bracket included.
            For jj = 1 To wStrSplitLen - 2
                If Strf_.KlenB(Microsoft.VisualBasic.Left(HTSYURUI, jj)) > 14 Then
                    wKata1 = Microsoft.VisualBasic.Left(HTSYURUI, jj - 1)
                    wKata2 = Microsoft.VisualBasic.Mid(HTSYURUI, jj)
                    Exit For
                End If
            Next
            ' Each part is padded with half the free width of 14. Space rounds the Double half to
            ' an Integer by banker's rounding, so the 7- and 3-character parts above get 4 and 6
            ' spaces. A part longer than 14 characters gives a negative count, which Space
            ' rejects.
            wKata1 = Space((14 - Len(wKata1)) / 2) & wKata1
            wKata2 = Space((14 - Len(wKata2)) / 2) & wKata2
        End If

        ' Both title fields receive the same text. Syurui 1 and any value outside 2 to 4 leave
        ' them unwritten.
        Select Case ACPI.Syurui
            '--- CHK CAS
            Case 2 'CAS
                YMD = "空冷式パッケージ形空気調和機の算定"
                STATUS = GBLCoRep.ISEC_CoPrintDataField("TITLE1", YMD)
                STATUS = GBLCoRep.ISEC_CoPrintDataField("TITLE2", YMD)

                '--- CHK CAE
            Case 3, 4 'TEAC , TERMINALCAE
                YMD = "空気熱源ヒートポンプパッケージ形空気調和機の算定"
                STATUS = GBLCoRep.ISEC_CoPrintDataField("TITLE1", YMD)
                STATUS = GBLCoRep.ISEC_CoPrintDataField("TITLE2", YMD)
        End Select

        STATUS = GBLCoRep.ISEC_CoPrintDataField("Kigou", KEITO.Kigou)
        STATUS = GBLCoRep.ISEC_CoPrintDataField("Meisyou", KEITO.Meisyou)

        '2015/07/23
        Page = Page + 1
        ' Page is ByRef and is advanced before it is formatted, so a caller starting at 0 prints
        ' page 1 first. The count advances even when gGetIsPrnMKInfo is True and the page text is
        ' not written.
        STR = "(" & Strf_.Strf(Page, 2, 0) & "/" & Strf_.Strf(TotalPG, 2, 0) & ")"
        If (frmMPrn8.gGetIsPrnMKInfo = False) Then
            STATUS = GBLCoRep.ISEC_CoPrintDataField("Page", STR)
        End If

        ' Each of the four coefficients is written twice, to its -1 and -2 fields, with two
        ' decimals.
        InsData = ACPI.Plan.cK4
        STATUS = GBLCoRep.ISEC_CoPrintDataField("cK4-1", Strf_.Strf(InsData, 4, 2))
        STATUS = GBLCoRep.ISEC_CoPrintDataField("cK4-2", Strf_.Strf(InsData, 4, 2))
        InsData = ACPI.Plan.hK4
        STATUS = GBLCoRep.ISEC_CoPrintDataField("hK4-1", Strf_.Strf(InsData, 4, 2))
        STATUS = GBLCoRep.ISEC_CoPrintDataField("hK4-2", Strf_.Strf(InsData, 4, 2))

        InsData = ACPI.Plan.cK5
        STATUS = GBLCoRep.ISEC_CoPrintDataField("cK5-1", Strf_.Strf(InsData, 4, 2))
        STATUS = GBLCoRep.ISEC_CoPrintDataField("cK5-2", Strf_.Strf(InsData, 4, 2))
        InsData = ACPI.Plan.hK5
        STATUS = GBLCoRep.ISEC_CoPrintDataField("hK5-1", Strf_.Strf(InsData, 4, 2))
        STATUS = GBLCoRep.ISEC_CoPrintDataField("hK5-2", Strf_.Strf(InsData, 4, 2))

        ' qm and Qh pass through W_to_kW and print with three decimals, while Hc and hh print with
        ' one.
        InsData = ACPI.Plan.qm
        STATUS = GBLCoRep.ISEC_CoPrintDataField("qm", Strf_.strform(W_to_kW(InsData), 7, 3))

        InsData = ACPI.Plan.Hc
        STATUS = GBLCoRep.ISEC_CoPrintDataField("Hc-1", Strf_.strform(W_to_kW(InsData), 5, 1))

        InsData = ACPI.Plan.Qh
        STATUS = GBLCoRep.ISEC_CoPrintDataField("qh", Strf_.strform(W_to_kW(InsData), 7, 3))

        InsData = ACPI.Plan.hh
        STATUS = GBLCoRep.ISEC_CoPrintDataField("Hh-1", Strf_.strform(W_to_kW(InsData), 5, 1))

        With ACPI.Plan
            ' With kashituFlag 0 the printed OA adds OAforGS and OaforGs2 to OA(1), so 300, 50 and
            ' 20 print as 370. With any other flag only OA(1) is printed.
            If ACPI.Plan.kashituFlag = 0 Then
                InsData = ACPI.Plan.OA(1) + ACPI.Plan.OAforGS + ACPI.Plan.OaforGs2
            Else
                InsData = ACPI.Plan.OA(1)
            End If
        End With
        STATUS = GBLCoRep.ISEC_CoPrintDataField("OA", Strf_.strform(InsData, 6))
        '2019データの "xi"数値　→　Strf_.strform(InsData, 6, 4)にする
        InsData = ACPI.Plan.xi
        STATUS = GBLCoRep.ISEC_CoPrintDataField("xi", Strf_.strform(InsData, 6, 4))
        '20170918 Upd
        If ACPI.Plan.GaikiHenko = 1 And ACPI.Plan.kashituFlag = 0 And ACPI.Plan.OA(1) = 0 And ACPI.Plan.OAforGS = 0 Then
            InsData = ACPI.Plan.woX
        Else
            InsData = ACPInpRoom.gsGetKasitsuX(ACPI.Plan)
        End If
        STATUS = GBLCoRep.ISEC_CoPrintDataField("xo", Strf_.strform(InsData, 6, 4))
        InsData = ACPI.Plan.Gs
        STATUS = GBLCoRep.ISEC_CoPrintDataField("Gs", Strf_.strform(InsData, 4, 1))

        ' Exactly one layout is written: kata1 and kata3 after a split, or kata2 with the full
        ' text when no "(" was found.
        If wStrSplitLen > 0 Then
            STATUS = GBLCoRep.ISEC_CoPrintDataField("kata1", Trim(wKata1))
        End If

        If wStrSplitLen = 0 Then
            STATUS = GBLCoRep.ISEC_CoPrintDataField("kata2", Trim(HTSYURUI))
        End If

        If wStrSplitLen > 0 Then
            STATUS = GBLCoRep.ISEC_CoPrintDataField("kata3", Trim(wKata2))
        End If

        '--- CHK CAS
        If ACPI.Syurui = 1 Then  'TERMINALCAV 終端式
            ' Syurui 1 prints Hc, Wct, WcW and WcL. Every other type prints rHc, CompresPos and
            ' VeQ instead. Both print CompreskW and CompresCTL, and the numeric fields get four
            ' trailing spaces.
            With ACPI.Machine
                '暖房能力
                InsData = .rHc
                STATUS = GBLCoRep.ISEC_CoPrintDataField("Hc", Strf_.strform(W_to_kW(InsData), 5, 1) & Space(4))
                '水量
                InsData = .Wct
                STATUS = GBLCoRep.ISEC_CoPrintDataField("Wct", Strf_.Strf(InsData) & Space(4))
                '風量
                InsData = .WcW
                STATUS = GBLCoRep.ISEC_CoPrintDataField("WcW", Strf_.Strf(InsData, 4) & Space(4))
                InsData = .WcL
                STATUS = GBLCoRep.ISEC_CoPrintDataField("WcL", Strf_.strform(InsData, 4) & Space(4))
                '圧縮機モーター出力
                '2019データの "・・Kw"数値　→　Strf_.StrB(InsData, 5, 2)にする
                InsData = .CompreskW
                STATUS = GBLCoRep.ISEC_CoPrintDataField("CompreskW", Trim(Strf_.StrB(InsData, 5, 2)) & Space(4))
                '圧縮機制御
                WORVAL = COMPCTL(.CompresCTL)
                ' COMPCTL turns the stored control code into the printed text.
                STATUS = GBLCoRep.ISEC_CoPrintDataField("CompresCTL", WORVAL)
            End With

        Else

            With ACPI.Machine
                '暖房能力
                InsData = .rHc
                STATUS = GBLCoRep.ISEC_CoPrintDataField("rHc", Strf_.strform(W_to_kW(InsData), 5, 1) & Space(4))
                '圧縮機モーター出力
                '2019データの "・・Kw"数値　→　Strf_.StrB(InsData, 5, 2)にする
                InsData = .CompreskW
                wHCsd = Strf_.StrB(InsData, 5, 2)
                STATUS = GBLCoRep.ISEC_CoPrintDataField("CompreskW", Trim(wHCsd) & Space(4))

                '圧縮機制御
                WORVAL = COMPCTL(.CompresCTL)
                STATUS = GBLCoRep.ISEC_CoPrintDataField("CompresCTL", WORVAL)

                '圧縮機設置
                WORVAL = COMPPOS(.CompresPos)
                ' COMPPOS turns the stored position code into the printed text.
                STATUS = GBLCoRep.ISEC_CoPrintDataField("CompresPos", WORVAL)

                InsData = ACPI.Plan.VeQ
                STATUS = GBLCoRep.ISEC_CoPrintDataField("VeQ", Strf_.Strf(InsData, 6) & Space(4))
            End With

        End If

        '送風機台数'Add 2009.10.01
        With ACPI.Plan
            ' VeP is written with a value only for Kata 2 under Syurui 2 or 3, and for Kata 9 or
            ' 10 under Syurui 4; other combinations get the dash. Syurui 1 writes VekW here
            ' instead.
            Select Case ACPI.Syurui
                Case 1
                    '室内機風量
                    InsData = ACPI.Plan.VekW
                    STATUS = GBLCoRep.ISEC_CoPrintDataField("VekW", Trim(Strf_.StrB(InsData, 5, 2)) & Space(4))
                Case 2, 3 'CAS, TEAC
                    Select Case ACPI.Plan.Kata
                        Case 2
                            InsData = ACPI.Plan.VeP
                            STATUS = GBLCoRep.ISEC_CoPrintDataField("VeP", Strf_.Strf(InsData, 3) & Space(4))
                        Case Else
                            StrBuff.Value = "      －"
                            STATUS = GBLCoRep.ISEC_CoPrintDataField("VeP", StrBuff.Value)
                    End Select
                Case 4 'TERMINALCAE
                    Select Case ACPI.Plan.Kata
                        Case 9, 10
                            InsData = ACPI.Plan.VeP
                            STATUS = GBLCoRep.ISEC_CoPrintDataField("VeP", Strf_.Strf(InsData, 3) & Space(4))
                        Case Else
                            StrBuff.Value = "      －"
                            STATUS = GBLCoRep.ISEC_CoPrintDataField("VeP", StrBuff.Value)
                    End Select
                Case Else
                    StrBuff.Value = "      －"
                    STATUS = GBLCoRep.ISEC_CoPrintDataField("VeP", StrBuff.Value)
            End Select
        End With

        'Add 2014/04/17
        Select Case ACPI.Syurui
            ' Every Syurui ends up with both VeQ and VekW written. Syurui 1 gets VeQ here after
            ' VekW above, and other types get VekW and VeOkW here after VeQ in the machine block.
            Case 1 'TERMINALCAV
                InsData = ACPI.Plan.VeQ
                STATUS = GBLCoRep.ISEC_CoPrintDataField("VeQ", Strf_.Strf(InsData, 6) & Space(4))
            Case Else
                '室内機風量
                InsData = ACPI.Plan.VekW
                STATUS = GBLCoRep.ISEC_CoPrintDataField("VekW", Trim(Strf_.StrB(InsData, 5, 2)) & Space(4))
                InsData = ACPI.Machine.VeOkW
                STATUS = GBLCoRep.ISEC_CoPrintDataField("VeOkW", Trim(Strf_.StrB(InsData, 5, 2)) & Space(4))
        End Select

        '--- CHK CAS
        If ACPI.Syurui = 1 Or ACPI.Syurui = 2 Then 'TERMINALCAV Or CAS
            ' HTSYURUI's first argument is 1 for Syurui 1 and 2 and 0 for all others, with Hojo as
            ' the second argument.
            STATUS = GBLCoRep.ISEC_CoPrintDataField("HTSYURUI", AceMPFun.HTSYURUI(1, ACPI.Plan.Hojo))
        Else
            STATUS = GBLCoRep.ISEC_CoPrintDataField("HTSYURUI", AceMPFun.HTSYURUI(0, ACPI.Plan.Hojo))
        End If

        '--- CHK CAS
        If ACPI.Syurui = 1 Then 'TERMINALCAV
            '風量 
            Select Case ACPI.Plan.Kata
                ' Syurui 1 writes VeP again by the same Kata 2 rule, while every other type prints
                ' rHh through W_to_kW.
                Case 2
                    InsData = ACPI.Plan.VeP
                    STATUS = GBLCoRep.ISEC_CoPrintDataField("VeP", Strf_.Strf(InsData, 3) & Space(4))
                Case Else
                    StrBuff.Value = "      －"
                    STATUS = GBLCoRep.ISEC_CoPrintDataField("VeP", StrBuff.Value)
            End Select
        Else
            '暖房能力 
            InsData = ACPI.Machine.rHh
            STATUS = GBLCoRep.ISEC_CoPrintDataField("rHh", Strf_.strform(W_to_kW(InsData), 5, 1) & Space(4))
        End If

        '--- CHK CAS
        If ACPI.Syurui = 1 Or ACPI.Syurui = 2 Then 'TERMINALCAV Or CAS
            ' Heat shows Machine.Heat only for Syurui 1 or 2 with a nonzero Hojo; Syurui 3 and 4
            ' always get the dash.
            If ACPI.Plan.Hojo = 0 Then
                StrBuff.Value = "      －"
                STATUS = GBLCoRep.ISEC_CoPrintDataField("Heat", StrBuff.Value)
            Else
                InsData = ACPI.Machine.Heat
                STATUS = GBLCoRep.ISEC_CoPrintDataField("Heat", Strf_.strform(W_to_kW(InsData), 5, 1) & Space(4))
            End If
        Else
            StrBuff.Value = "      －"
            STATUS = GBLCoRep.ISEC_CoPrintDataField("Heat", StrBuff.Value)
        End If
        '--- CHK CAS
        If ACPI.Syurui = 1 Or ACPI.Syurui = 2 Then 'TERMINALCAV Or CAS
            ' The next three blocks depend on Hojo, each limited to Syurui 1 or 2: HeWdt and HeW
            ' for Hojo 1, HeSteam for Hojo 3, HekW for Hojo 2 or 4. So one record shows values in
            ' at most one of these groups.
            Select Case ACPI.Plan.Hojo
                Case 1 'ヒートポンプ
                    InsData = ACPI.Machine.HeWdt
                    STATUS = GBLCoRep.ISEC_CoPrintDataField("HeWdt", Strf_.Strf(InsData, 3) & Space(4))
                    InsData = ACPI.Machine.HeW
                    STATUS = GBLCoRep.ISEC_CoPrintDataField("HeW", Strf_.Strf(InsData, 4) & Space(4))
                Case Else
                    StrBuff.Value = "      －"
                    STATUS = GBLCoRep.ISEC_CoPrintDataField("HeWdt", StrBuff.Value)
                    STATUS = GBLCoRep.ISEC_CoPrintDataField("HeW", StrBuff.Value)
            End Select
        Else
            StrBuff.Value = "      －"
            STATUS = GBLCoRep.ISEC_CoPrintDataField("HeWdt", StrBuff.Value)
            STATUS = GBLCoRep.ISEC_CoPrintDataField("HeW", StrBuff.Value)
        End If

        '--- CHK CAS
        If ACPI.Syurui = 1 Or ACPI.Syurui = 2 Then 'TERMINALCAV Or CAS
            Select Case ACPI.Plan.Hojo
                Case 3 '蒸気
                    InsData = ACPI.Machine.HeSteam
                    STATUS = GBLCoRep.ISEC_CoPrintDataField("HeSteam", Trim(Strf_.StrB(InsData, 6, 1)) & Space(4))
                Case Else
                    StrBuff.Value = "      －"
                    STATUS = GBLCoRep.ISEC_CoPrintDataField("HeSteam", StrBuff.Value)
            End Select
        Else
            StrBuff.Value = "      －"
            STATUS = GBLCoRep.ISEC_CoPrintDataField("HeSteam", StrBuff.Value)
        End If

        '--- CHK CAS
        If ACPI.Syurui = 1 Or ACPI.Syurui = 2 Then 'TERMINALCAV Or CAS
            Select Case ACPI.Plan.Hojo
                Case 2, 4 'ヒータ 'Vupdate 2017/04/30　蒸気／電気
                    InsData = ACPI.Machine.hekW
                    STATUS = GBLCoRep.ISEC_CoPrintDataField("HekW", Strf_.Strf(InsData, 4, 1) & Space(4))
                Case Else
                    StrBuff.Value = "      －"
                    STATUS = GBLCoRep.ISEC_CoPrintDataField("HekW", StrBuff.Value)

            End Select
        Else
            StrBuff.Value = "      －"
            STATUS = GBLCoRep.ISEC_CoPrintDataField("HekW", StrBuff.Value)
        End If

        ' STKATA gets the text for StSyurui. Steam below is filled for StSyurui 1 to 4 and StkW
        ' only for 2 to 4, so StSyurui 1 shows a Steam value beside a dash for StkW.
        STATUS = GBLCoRep.ISEC_CoPrintDataField("STKATA", STKATA(1, 1, ACPI.Plan.StSyurui))

        '--- CHK CAS
        Select Case ACPI.Plan.StSyurui
            ' Any StSyurui outside 1 to 4, including 0, prints the dash for Steam and, in the next
            ' block, for StkW.
            Case 1, 2, 3, 4
                InsData = ACPI.Machine.Steam
                '質量
                STATUS = GBLCoRep.ISEC_CoPrintDataField("Steam", Strf_.strform(InsData, 4, 1) & Space(4))
            Case Else
                StrBuff.Value = "      －"
                STATUS = GBLCoRep.ISEC_CoPrintDataField("Steam", StrBuff.Value)
        End Select

        '--- CHK CAS
        Select Case ACPI.Plan.StSyurui
            Case 2, 3, 4
                InsData = ACPI.Machine.StkW
                '出力
                '2019データの "・・Kw"数値　→　Strf_.Strf(InsData, 6, 2)にする
                YMD = Strf_.Strf(InsData, 6, 2)
                STATUS = GBLCoRep.ISEC_CoPrintDataField("StkW", Trim(YMD) & Space(4))
            Case Else
                StrBuff.Value = "      －"
                STATUS = GBLCoRep.ISEC_CoPrintDataField("StkW", StrBuff.Value)
        End Select

        ' The DB and WB values for the same fields are written without any Syurui test, so every
        ' record shows them.
        InsData = ACPI.Plan.AcCEDB
        STATUS = GBLCoRep.ISEC_CoPrintDataField("AcCEDB", Strf_.Strf(InsData, 4, 1))
        InsData = ACPI.Plan.AcHEDB
        STATUS = GBLCoRep.ISEC_CoPrintDataField("AcHEDB", Strf_.Strf(InsData, 4, 1))
        InsData = ACPI.Plan.AcCEWB
        STATUS = GBLCoRep.ISEC_CoPrintDataField("AcCEWB", Strf_.Strf(InsData, 4, 1))
        InsData = ACPI.Plan.AcHEWB
        STATUS = GBLCoRep.ISEC_CoPrintDataField("AcHEWB", Strf_.Strf(InsData, 4, 1))

        ' The model number is printed behind a fixed label within the same field.
        CLEN = "形  番  " & ACPI.Machine.Kataban
        STATUS = GBLCoRep.ISEC_CoPrintDataField("kataban", CLEN)

        ' With a RoomRecNo the orientation, count, room key and room name are printed. houi is
        ' passed one higher, so a houi of 0 asks MidDelim for item 1 of GBL_HouiKigou. Without a
        ' RoomRecNo only Houi is written, with fixed text, and RoomJH is not read.
        If ACPI.RoomRecNo <> 0 Then            '<--- 室別の場合 --->
            CLEN = "方  位  " & Strf_.MidDelim(gblAce.GBL_HouiKigou, ACPI.houi + 1)
            STATUS = GBLCoRep.ISEC_CoPrintDataField("Houi", CLEN)

            CLEN = "台　数  " & CStr(ACPI.Plan.n)
            STATUS = GBLCoRep.ISEC_CoPrintDataField("N", CLEN)
            CLEN = "室記号  " & RoomJH.ROOM.Kigou
            STATUS = GBLCoRep.ISEC_CoPrintDataField("RoomM", CLEN)
            CLEN = "室　名  " & RoomJH.ROOM.Meisyou
            STATUS = GBLCoRep.ISEC_CoPrintDataField("Room", CLEN)
        Else
            '<--- 系統の場合 --->
            STATUS = GBLCoRep.ISEC_CoPrintDataField("Houi", "系統で１台")
        End If

        'メーカー情報
        If ACPI.Syurui = 1 Then
            ' The second argument is 1 for Syurui 1 and 2 for every other type. gGetIsPrnMKInfo is
            ' the same flag that suppresses the page number above.
            Call gPrintMakerInfo(ACPI.MakerRecNo, 1, frmMPrn8.gGetIsPrnMKInfo)
        Else
            Call gPrintMakerInfo(ACPI.MakerRecNo, 2, frmMPrn8.gGetIsPrnMKInfo)
        End If

        'プログレスバー対応 2015/07/23
        If (frmMPrn8.ChkCancel() = True) Then
            ' Same cancel handling as PrnACP23: the return is fixed at 9, the page is output,
            ' ISEC_ExceptionTerm runs, and the counter stays unchanged.
            STATUS = 9 'キャンセル

            wRet = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）")
            wRet = GBLCoRep.ISEC_CoPrintOut()
            wRet = GBLCoRep.ISEC_ExceptionTerm()
        Else
            ' On the normal path STATUS ends as ISEC_CoPrintOut's result, replacing any status
            ' from the field writes above.
            Call gDisablePrnByCalc(ACPI.Plan.KeisanKubun)
            gPrintHeadFootPageNo(0, 0) 'ヘッダーフッタ情報書き込み

            wRet = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）")
            STATUS = GBLCoRep.ISEC_CoPrintOut()

            MeterCNT = MeterCNT + 1
            frmMPrn8.ProgressBar1.Value = Int(MeterCNT / MeterMax * 100) 'プログレスバー設定 2015/07/23
            frmMPrn8.Refresh() 'プログレスバー再描画 2015/07/23
        End If

        ' STATUS holds only its last assignment, so a failed field write earlier in the function
        ' is not visible in the return value.
        PrnACP21 = STATUS

        With GBLDebugTrace
            .ZZExit("PrnACP21" & CStr(PrnACP21))
        End With

    End Function

    ''' <summary>
    ''' 空気熱源ヒートポンプパッケージ形空気調和機の算定書(マルチゾーン用)
    ''' </summary>
    ''' <param name="ACPI">機器表レコード</param>
    ''' <param name="KEITO">空調系統情報</param>
    ''' <param name="RoomJH">機器が設置されている室情報</param>
    ''' <param name="Page">ページ数</param>
    ''' <param name="TotalPG">総ページ数</param>
    ''' <param name="MeterCNT">プログレスバー カウンタ</param>
    ''' <param name="MeterMax">プログレスバー Max値</param>
    ''' <returns></returns>
    ''' <remarks>ACPI24N</remarks>
    Public Function PrnACP24N(ByRef ACPI As typAcp.ACPInformRec, ByRef KEITO As typAck.KeitouInformRec, ByRef RoomJH As typAcr.RoomConditionRec, ByRef Page As Short, ByRef TotalPG As Short, ByRef MeterCNT As Short, ByRef MeterMax As Short) As Short
        ' PrnACP24N writes the summary fields of PrnACP21, then the selection-table fields of
        ' PrnACP23, onto one form and outputs them as a single page. TakasaSTART and TakasaEND
        ' receive GetNagasa's outputs, while the height and length fields on this form are written
        ' empty.
        Dim OA(6) As Single
        Dim CLEN As String
        Dim InsData As Double
        Dim WORVAL As String
        Dim wHCsd As String
        Dim HTSYURUI As String
        Dim YMD As String
        Dim STATUS As Short
        Dim wRet As Short
        Dim StrBuff As New AppUtilForDotNet.tFixedLengthString(14)
        Dim DN_bmp As String
        Dim wStrSplitLen As Short
        Dim jj As Short
        Dim wKata1 As String
        Dim wKata2 As String
        Dim STR As String = ""
        Dim HEATER As Integer
        Dim DCAcpR As Integer '総出力
        Dim TakasaSTART As Integer
        Dim TakasaEND As Integer

        With GBLDebugTrace
            .ZZEnt("PrnACP24N")
        End With

        DN_bmp = gblAce.GBL_SYSD & "l" & ".bmp" '天井伏図
        STATUS = 0 '正常
        WORVAL = 90
        HTSYURUI = PACKATA(ACPI.Syurui, ACPI.Plan.Kata)
        ' Same bracket split and padding as PrnACP21, with the same limits: a "(" in position 1,
        ' or a part longer than 14 characters, throws.
        wStrSplitLen = InStr(HTSYURUI, "(")
        If wStrSplitLen > 0 Then
            wKata1 = Microsoft.VisualBasic.Left(HTSYURUI, wStrSplitLen - 2)
            wKata2 = RTrim(Microsoft.VisualBasic.Mid(HTSYURUI, wStrSplitLen))

            For jj = 1 To wStrSplitLen - 2
                If Strf_.KlenB(Microsoft.VisualBasic.Left(HTSYURUI, jj)) > 14 Then
                    wKata1 = Microsoft.VisualBasic.Left(HTSYURUI, jj - 1)
                    wKata2 = Microsoft.VisualBasic.Mid(HTSYURUI, jj)
                    Exit For
                End If
            Next
            wKata1 = Space((14 - Len(wKata1)) / 2) & wKata1
            wKata2 = Space((14 - Len(wKata2)) / 2) & wKata2
        End If

        ' Only Syurui 2 and Syurui 3 or 4 set titles here, with the same text in both fields.
        Select Case ACPI.Syurui
            '--- CHK CAS
            Case 2 'CAS
                YMD = "空冷式パッケージ形空気調和機の算定"
                STATUS = GBLCoRep.ISEC_CoPrintDataField("TITLE1", YMD)
                STATUS = GBLCoRep.ISEC_CoPrintDataField("TITLE2", YMD)

                '--- CHK CAE
            Case 3, 4 'TEAC,TERMINALCAE
                YMD = "空気熱源ヒートポンプパッケージ形空気調和機の算定"
                STATUS = GBLCoRep.ISEC_CoPrintDataField("TITLE1", YMD)
                STATUS = GBLCoRep.ISEC_CoPrintDataField("TITLE2", YMD)
        End Select

        STATUS = GBLCoRep.ISEC_CoPrintDataField("Kigou", KEITO.Kigou)
        STATUS = GBLCoRep.ISEC_CoPrintDataField("Meisyou", KEITO.Meisyou)

        '2015/07/23
        Page = Page + 1
        ' Page advances before formatting, as in PrnACP21, whether or not the page text is
        ' written.
        STR = "(" & Strf_.Strf(Page, 2, 0) & "/" & Strf_.Strf(TotalPG, 2, 0) & ")"
        If (frmMPrn8.gGetIsPrnMKInfo = False) Then
            STATUS = GBLCoRep.ISEC_CoPrintDataField("Page", STR)
        End If

        ' Only the -1 variant of each of the four coefficients is written on this form.
        InsData = ACPI.Plan.cK4
        STATUS = GBLCoRep.ISEC_CoPrintDataField("cK4-1", Strf_.Strf(InsData, 4, 2))
        InsData = ACPI.Plan.hK4
        STATUS = GBLCoRep.ISEC_CoPrintDataField("hK4-1", Strf_.Strf(InsData, 4, 2))
        InsData = ACPI.Plan.cK5
        STATUS = GBLCoRep.ISEC_CoPrintDataField("cK5-1", Strf_.Strf(InsData, 4, 2))
        InsData = ACPI.Plan.hK5
        STATUS = GBLCoRep.ISEC_CoPrintDataField("hK5-1", Strf_.Strf(InsData, 4, 2))

        ' qm and Qh print as stored with no decimals and no W_to_kW. Hc and hh below each print
        ' twice after W_to_kW, once through Strf with width 7 and once through strform with width
        ' 5.
        InsData = ACPI.Plan.qm
        STATUS = GBLCoRep.ISEC_CoPrintDataField("qm", Strf_.Strf(InsData, 7, 0))
        STATUS = GBLCoRep.ISEC_CoPrintDataField("qm1", Strf_.strform(InsData, 7, 0))

        InsData = ACPI.Plan.Hc
        STATUS = GBLCoRep.ISEC_CoPrintDataField("Hc-1", Strf_.Strf(W_to_kW(InsData), 7, 1))
        STATUS = GBLCoRep.ISEC_CoPrintDataField("Hc-2", Strf_.strform(W_to_kW(InsData), 5, 1))

        InsData = ACPI.Plan.Qh
        STATUS = GBLCoRep.ISEC_CoPrintDataField("qh", Strf_.Strf(InsData, 7, 0))
        STATUS = GBLCoRep.ISEC_CoPrintDataField("qh1", Strf_.strform(InsData, 7, 0))

        InsData = ACPI.Plan.hh
        STATUS = GBLCoRep.ISEC_CoPrintDataField("Hh-1", Strf_.Strf(W_to_kW(InsData), 7, 1))
        STATUS = GBLCoRep.ISEC_CoPrintDataField("Hh-2", Strf_.strform(W_to_kW(InsData), 5, 1))

        ' gPrnGsExpress writes the OA, xi, xo and Gs fields, including the expression layout, in
        ' place of PrnACP21's inline block. It is a Sub, so its field writes never reach STATUS.
        Call gPrnGsExpress(ACPI.Plan)

        If wStrSplitLen > 0 Then
            STATUS = GBLCoRep.ISEC_CoPrintDataField("kata1", Trim(wKata1))
        End If

        If wStrSplitLen = 0 Then
            STATUS = GBLCoRep.ISEC_CoPrintDataField("kata2", Trim(HTSYURUI))
        End If

        If wStrSplitLen > 0 Then
            STATUS = GBLCoRep.ISEC_CoPrintDataField("kata3", Trim(wKata2))
        End If

        '--- CHK CAS
        If ACPI.Syurui = 1 Then 'TERMINALCAV
            With ACPI.Machine
                '暖房能力
                InsData = .rHc
                STATUS = GBLCoRep.ISEC_CoPrintDataField("Hc", Strf_.strform(W_to_kW(InsData), 5, 1) & Space(4))
                '水量
                InsData = .Wct
                STATUS = GBLCoRep.ISEC_CoPrintDataField("Wct", Strf_.Strf(InsData) & Space(4))
                '風量
                InsData = .WcW
                STATUS = GBLCoRep.ISEC_CoPrintDataField("WcW", Strf_.Strf(InsData, 4) & Space(4))
                InsData = .WcL
                STATUS = GBLCoRep.ISEC_CoPrintDataField("WcL", Strf_.strform(InsData, 4) & Space(4))
                '圧縮機モーター出力
                InsData = .CompreskW
                STATUS = GBLCoRep.ISEC_CoPrintDataField("CompreskW", Trim(Strf_.StrB(InsData, 5, 2)) & Space(4))
                '圧縮機制御
                WORVAL = COMPCTL(.CompresCTL)
                STATUS = GBLCoRep.ISEC_CoPrintDataField("CompresCTL", WORVAL)
            End With
        Else

            With ACPI.Machine
                '暖房能力
                InsData = .rHc
                STATUS = GBLCoRep.ISEC_CoPrintDataField("rHc", Strf_.strform(W_to_kW(InsData), 5, 1) & Space(4))
                '圧縮機モーター出力
                InsData = .CompreskW
                wHCsd = Strf_.StrB(InsData, 5, 2)
                STATUS = GBLCoRep.ISEC_CoPrintDataField("CompreskW", Trim(wHCsd) & Space(4))

                '圧縮機制御
                WORVAL = COMPCTL(.CompresCTL)
                STATUS = GBLCoRep.ISEC_CoPrintDataField("CompresCTL", WORVAL)

                '圧縮機設置
                WORVAL = COMPPOS(.CompresPos)
                STATUS = GBLCoRep.ISEC_CoPrintDataField("CompresPos", WORVAL)
                ' CompresPos1 repeats the position text with 形 appended.
                STATUS = GBLCoRep.ISEC_CoPrintDataField("CompresPos1", WORVAL & "形")

                InsData = ACPI.Plan.VeQ
                STATUS = GBLCoRep.ISEC_CoPrintDataField("VeQ", Strf_.Strf(InsData, 6) & Space(4))

            End With

        End If

        '送風機台数'Add 2009.10.01
        With ACPI.Plan
            ' Unlike PrnACP21, Syurui 4 shows a VeP value here only for Kata 2.
            Select Case ACPI.Syurui
                Case 1
                    '室内機風量
                    InsData = ACPI.Plan.VekW
                    STATUS = GBLCoRep.ISEC_CoPrintDataField("VekW", Trim(Strf_.StrB(InsData, 5, 2)) & Space(4))
                Case 2, 3 'CAS, TEAC
                    Select Case ACPI.Plan.Kata
                        Case 2
                            InsData = ACPI.Plan.VeP
                            STATUS = GBLCoRep.ISEC_CoPrintDataField("VeP", Strf_.Strf(InsData, 3) & Space(4))
                        Case Else
                            StrBuff.Value = "      －"
                            STATUS = GBLCoRep.ISEC_CoPrintDataField("VeP", StrBuff.Value)
                    End Select
                Case 4 'TERMINALCAE
                    Select Case ACPI.Plan.Kata
                        Case 2
                            InsData = ACPI.Plan.VeP
                            STATUS = GBLCoRep.ISEC_CoPrintDataField("VeP", Strf_.Strf(InsData, 3) & Space(4))
                        Case Else
                            StrBuff.Value = "      －"
                            STATUS = GBLCoRep.ISEC_CoPrintDataField("VeP", StrBuff.Value)
                    End Select

                Case Else
                    StrBuff.Value = "      －"
                    STATUS = GBLCoRep.ISEC_CoPrintDataField("VeP", StrBuff.Value)
            End Select
        End With

        'Add 2014/04/17
        Select Case ACPI.Syurui
            ' As in PrnACP21, every Syurui ends up with both VeQ and VekW written.
            Case 1 'TERMINALCAV
                InsData = ACPI.Plan.VeQ
                STATUS = GBLCoRep.ISEC_CoPrintDataField("VeQ", Strf_.Strf(InsData, 6) & Space(4))
            Case Else '2018/06/20
                '室内機風量
                InsData = ACPI.Plan.VekW
                STATUS = GBLCoRep.ISEC_CoPrintDataField("VekW", Trim(Strf_.StrB(InsData, 5, 2)) & Space(4))
                InsData = ACPI.Machine.VeOkW
                STATUS = GBLCoRep.ISEC_CoPrintDataField("VeOkW", Trim(Strf_.StrB(InsData, 5, 2)) & Space(4))
        End Select


        '--- CHK CAS
        If ACPI.Syurui = 1 Or ACPI.Syurui = 2 Then 'TERMINALCAV Or CAS
            STATUS = GBLCoRep.ISEC_CoPrintDataField("HTSYURUI", AceMPFun.HTSYURUI(1, ACPI.Plan.Hojo))
        Else
            STATUS = GBLCoRep.ISEC_CoPrintDataField("HTSYURUI", AceMPFun.HTSYURUI(0, ACPI.Plan.Hojo))
        End If
        '--- CHK CAS
        If ACPI.Syurui = 1 Then 'TERMINALCAV
            '風量 
            Select Case ACPI.Plan.Kata
                Case 2
                    InsData = ACPI.Plan.VeP
                    STATUS = GBLCoRep.ISEC_CoPrintDataField("VeP", Strf_.Strf(InsData, 3) & Space(4))
                Case Else
                    StrBuff.Value = "      －"
                    STATUS = GBLCoRep.ISEC_CoPrintDataField("VeP", StrBuff.Value)
            End Select
        Else
            '暖房能力 
            InsData = ACPI.Machine.rHh
            STATUS = GBLCoRep.ISEC_CoPrintDataField("rHh", Strf_.strform(W_to_kW(InsData), 5, 1) & Space(4))
        End If

        '--- CHK CAS
        If ACPI.Syurui = 1 Or ACPI.Syurui = 2 Then 'TERMINALCAV Or CAS
            If ACPI.Plan.Hojo = 0 Then
                StrBuff.Value = "      －"
                STATUS = GBLCoRep.ISEC_CoPrintDataField("Heat", StrBuff.Value)
            Else
                InsData = ACPI.Machine.Heat
                STATUS = GBLCoRep.ISEC_CoPrintDataField("Heat", Strf_.strform(W_to_kW(InsData), 5, 1) & Space(4))
            End If
        Else
            StrBuff.Value = "      －"
            STATUS = GBLCoRep.ISEC_CoPrintDataField("Heat", StrBuff.Value)
        End If
        '--- CHK CAS
        If ACPI.Syurui = 1 Or ACPI.Syurui = 2 Then 'TERMINALCAV Or CAS
            Select Case ACPI.Plan.Hojo
                Case 1 'ヒートポンプ
                    InsData = ACPI.Machine.HeWdt
                    STATUS = GBLCoRep.ISEC_CoPrintDataField("HeWdt", Strf_.Strf(InsData, 3) & Space(4))
                    InsData = ACPI.Machine.HeW
                    STATUS = GBLCoRep.ISEC_CoPrintDataField("HeW", Strf_.Strf(InsData, 4) & Space(4))
                Case Else
                    StrBuff.Value = "      －"
                    STATUS = GBLCoRep.ISEC_CoPrintDataField("HeWdt", StrBuff.Value)
                    STATUS = GBLCoRep.ISEC_CoPrintDataField("HeW", StrBuff.Value)
            End Select
        Else
            StrBuff.Value = "      －"
            STATUS = GBLCoRep.ISEC_CoPrintDataField("HeWdt", StrBuff.Value)
            STATUS = GBLCoRep.ISEC_CoPrintDataField("HeW", StrBuff.Value)
        End If
        '--- CHK CAS
        If ACPI.Syurui = 1 Or ACPI.Syurui = 2 Then 'TERMINALCAV Or CAS
            Select Case ACPI.Plan.Hojo
                Case 3 '蒸気
                    InsData = ACPI.Machine.HeSteam
                    STATUS = GBLCoRep.ISEC_CoPrintDataField("HeSteam", Trim(Strf_.StrB(InsData, 6, 1)) & Space(4))
                Case Else
                    StrBuff.Value = "      －"
                    STATUS = GBLCoRep.ISEC_CoPrintDataField("HeSteam", StrBuff.Value)
            End Select
        Else
            StrBuff.Value = "      －"
            STATUS = GBLCoRep.ISEC_CoPrintDataField("HeSteam", StrBuff.Value)
        End If
        '--- CHK CAS
        If ACPI.Syurui = 1 Or ACPI.Syurui = 2 Then 'TERMINALCAV Or CAS
            Select Case ACPI.Plan.Hojo
                Case 2, 4 'ヒータ 'Add 2015/10/01
                    InsData = ACPI.Machine.hekW
                    STATUS = GBLCoRep.ISEC_CoPrintDataField("HekW", Strf_.Strf(InsData, 4, 1) & Space(4))
                Case Else
                    StrBuff.Value = "      －"
                    STATUS = GBLCoRep.ISEC_CoPrintDataField("HekW", StrBuff.Value)
            End Select
        Else
            StrBuff.Value = "      －"
            STATUS = GBLCoRep.ISEC_CoPrintDataField("HekW", StrBuff.Value)
        End If

        STATUS = GBLCoRep.ISEC_CoPrintDataField("STKATA", STKATA(1, 1, ACPI.Plan.StSyurui))
        '--- CHK CAS
        Select Case ACPI.Plan.StSyurui
            Case 1, 2, 3, 4
                InsData = ACPI.Machine.Steam
                '質量
                STATUS = GBLCoRep.ISEC_CoPrintDataField("Steam", Strf_.strform(InsData, 4, 1) & Space(4))
            Case Else
                StrBuff.Value = "      －"
                STATUS = GBLCoRep.ISEC_CoPrintDataField("Steam", StrBuff.Value)
        End Select

        '--- CHK CAS
        Select Case ACPI.Plan.StSyurui
            Case 2, 3, 4
                InsData = ACPI.Machine.StkW
                YMD = Strf_.Strf(InsData, 6, 2)
                STATUS = GBLCoRep.ISEC_CoPrintDataField("StkW", Trim(YMD) & Space(4))
            Case Else
                StrBuff.Value = "      －"
                STATUS = GBLCoRep.ISEC_CoPrintDataField("StkW", StrBuff.Value)
        End Select

        ' From here to the room block the fields match PrnACP21; the selection-table section
        ' follows.
        CLEN = "形  番  " & ACPI.Machine.Kataban
        STATUS = GBLCoRep.ISEC_CoPrintDataField("kataban", CLEN)

        If ACPI.RoomRecNo <> 0 Then            '<--- 室別の場合 --->
            CLEN = "方  位  " & Strf_.MidDelim(gblAce.GBL_HouiKigou, ACPI.houi + 1)
            STATUS = GBLCoRep.ISEC_CoPrintDataField("Houi", CLEN)

            CLEN = "台　数  " & CStr(ACPI.Plan.n)
            STATUS = GBLCoRep.ISEC_CoPrintDataField("N", CLEN)
            CLEN = "室記号  " & RoomJH.ROOM.Kigou
            STATUS = GBLCoRep.ISEC_CoPrintDataField("RoomM", CLEN)
            CLEN = "室　名  " & RoomJH.ROOM.Meisyou
            STATUS = GBLCoRep.ISEC_CoPrintDataField("Room", CLEN)
        Else
            '<--- 系統の場合 --->
            STATUS = GBLCoRep.ISEC_CoPrintDataField("Houi", "系統で１台")
        End If


        ' KEISIKI1 to KEISIKI3 repeat the split or whole model text already written to kata1 to
        ' kata3.
        If wStrSplitLen > 0 Then
            STATUS = GBLCoRep.ISEC_CoPrintDataField("KEISIKI1", Trim(wKata1))
        End If

        If wStrSplitLen = 0 Then
            STATUS = GBLCoRep.ISEC_CoPrintDataField("KEISIKI2", Trim(HTSYURUI))
        End If

        If wStrSplitLen > 0 Then
            STATUS = GBLCoRep.ISEC_CoPrintDataField("KEISIKI3", Trim(wKata2))
        End If

        ' REIBOU and DANBOU repeat Hc and hh through W_to_kW for the selection table.
        InsData = ACPI.Plan.Hc
        STATUS = GBLCoRep.ISEC_CoPrintDataField("REIBOU", Strf_.strform(W_to_kW(InsData), 5, 1))
        InsData = ACPI.Plan.hh
        STATUS = GBLCoRep.ISEC_CoPrintDataField("DANBOU", Strf_.strform(W_to_kW(InsData), 5, 1))
        InsData = ACPI.Plan.Kouteisa
        YMD = Strf_.strform(InsData, 5, 1)
        STATUS = GBLCoRep.ISEC_CoPrintDataField("KOUTEISAa", YMD)
        InsData = ACPI.Plan.haikan
        YMD = Strf_.Strf(InsData, 4)
        STATUS = GBLCoRep.ISEC_CoPrintDataField("REIBAI", YMD)
        ' RD1 and RD2 use the same hour-minus-one lookup as PrnACP23 and need an hour of at least
        ' 1. RD3 and RD4 differ: woWB, then woRH with no decimals.
        InsData = Gbl_OND.Gbl_Mech_PlanCondMan.soDB(ACPI.Plan.hour - 1)
        STATUS = GBLCoRep.ISEC_CoPrintDataField("RD1", Strf_.Strf(InsData, 4, 1))
        InsData = Gbl_OND.Gbl_Mech_PlanCondMan.soWB(ACPI.Plan.hour - 1)
        STATUS = GBLCoRep.ISEC_CoPrintDataField("RD2", Strf_.Strf(InsData, 4, 1))
        InsData = Gbl_OND.Gbl_Mech_PlanCondMan.woWB
        STATUS = GBLCoRep.ISEC_CoPrintDataField("RD3", Strf_.Strf(InsData, 4, 1))
        InsData = Gbl_OND.Gbl_Mech_PlanCondMan.woRH
        STATUS = GBLCoRep.ISEC_CoPrintDataField("RD4", Strf_.Strf(InsData, 4, 0))
        InsData = ACPI.Plan.AcCEDB
        STATUS = GBLCoRep.ISEC_CoPrintDataField("RD5", Strf_.Strf(InsData, 4, 1))
        InsData = ACPI.Plan.AcCEWB
        STATUS = GBLCoRep.ISEC_CoPrintDataField("RD6", Strf_.Strf(InsData, 4, 1))
        InsData = ACPI.Plan.AcHEDB
        STATUS = GBLCoRep.ISEC_CoPrintDataField("RD7", Strf_.Strf(InsData, 4, 1))
        InsData = ACPI.Plan.AcHEWB
        STATUS = GBLCoRep.ISEC_CoPrintDataField("RD8", Strf_.Strf(InsData, 4, 1))

        ' The marks use different coordinates than in PrnACP23, and the compressor and frequency
        ' marks share one row here. The rules deciding which mark is drawn are the same.
        If ACPI.Syurui <> 1 Then
            If ACPI.Machine.CompresPos = 1 Then
                Call DrawCIRCLE(15600, 13200, 120)
            End If
            If ACPI.Machine.CompresPos = 2 Then
                Call DrawCIRCLE(16900, 13200, 120)
            End If
        End If

        If ACPI.Plan.Hz = 50 Then
            Call DrawCIRCLE(6900, 13200, 120)
        End If

        If ACPI.Plan.Hz = 60 Then
            Call DrawCIRCLE(8500, 13200, 120)
        End If

        ' Same division by 100 and the same C and E row arithmetic as PrnACP23, reading
        ' ACPI.Machine without a With block.
        OA(1) = ACPI.Machine.OAcr / 100
        InsData = OA(1)
        STATUS = GBLCoRep.ISEC_CoPrintDataField("A1", Strf_.Strf(InsData, 5, 3))
        OA(2) = ACPI.Machine.IAcr / 100
        InsData = OA(2)
        STATUS = GBLCoRep.ISEC_CoPrintDataField("A2", Strf_.Strf(InsData, 5, 3))
        OA(3) = ACPI.Machine.HKcr / 100
        InsData = OA(3)
        STATUS = GBLCoRep.ISEC_CoPrintDataField("A3", Strf_.Strf(InsData, 5, 3))
        OA(4) = ACPI.Machine.OAhr / 100
        InsData = OA(4)
        STATUS = GBLCoRep.ISEC_CoPrintDataField("B1", Strf_.Strf(InsData, 5, 3))
        OA(5) = ACPI.Machine.IAhr / 100
        InsData = OA(5)
        STATUS = GBLCoRep.ISEC_CoPrintDataField("B2", Strf_.Strf(InsData, 5, 3))
        OA(6) = ACPI.Machine.HKhr / 100
        InsData = OA(6)
        STATUS = GBLCoRep.ISEC_CoPrintDataField("B3", Strf_.Strf(InsData, 5, 3))
        InsData = ACPI.Plan.Hc
        STATUS = GBLCoRep.ISEC_CoPrintDataField("C1", Strf_.strform(W_to_kW(InsData), 5, 1))
        InsData = OA(1)
        STATUS = GBLCoRep.ISEC_CoPrintDataField("C2", Strf_.Strf(InsData, 5, 3))
        InsData = OA(2)
        STATUS = GBLCoRep.ISEC_CoPrintDataField("C3", Strf_.Strf(InsData, 5, 3))
        InsData = OA(3)
        STATUS = GBLCoRep.ISEC_CoPrintDataField("C4", Strf_.Strf(InsData, 5, 3))

        ' The zero guard matches PrnACP23: with a zero factor C5 and D1 print the value formatted
        ' from 0.
        DCAcpR = 0
        If OA(1) * OA(2) * OA(3) <> 0 Then
            InsData = ACPI.Plan.Hc / (OA(1) * OA(2) * OA(3))
            DCAcpR = DROUND(InsData, 1)
        End If
        STATUS = GBLCoRep.ISEC_CoPrintDataField("C5", Strf_.strform(W_to_kW(DCAcpR), 7, 3))

        DCAcpR = RoundAce.RoundExtention(DCAcpR, 1)
        STATUS = GBLCoRep.ISEC_CoPrintDataField("D1", Strf_.strform(W_to_kW(DCAcpR), 5, 1))

        InsData = ACPI.Plan.hh
        STATUS = GBLCoRep.ISEC_CoPrintDataField("E1", Strf_.strform(W_to_kW(InsData), 5, 1))
        InsData = OA(4)
        STATUS = GBLCoRep.ISEC_CoPrintDataField("E2", Strf_.Strf(InsData, 5, 3))
        InsData = OA(5)
        STATUS = GBLCoRep.ISEC_CoPrintDataField("E3", Strf_.Strf(InsData, 5, 3))
        InsData = OA(6)
        STATUS = GBLCoRep.ISEC_CoPrintDataField("E4", Strf_.Strf(InsData, 5, 3))
        DCAcpR = 0
        If OA(4) * OA(5) * OA(6) <> 0 Then
            InsData = ACPI.Plan.hh / (OA(4) * OA(5) * OA(6))
            DCAcpR = DROUND(InsData, 1)
        End If
        STATUS = GBLCoRep.ISEC_CoPrintDataField("E5", Strf_.strform(W_to_kW(DCAcpR), 7, 3))

        DCAcpR = RoundAce.RoundExtention(DCAcpR, 1)
        STATUS = GBLCoRep.ISEC_CoPrintDataField("F1", Strf_.strform(W_to_kW(DCAcpR), 5, 1))

        STATUS = GBLCoRep.ISEC_CoPrintDataField("KATABAN", Trim(ACPI.Machine.Kataban))

        InsData = ACPI.Machine.CompreskW
        STATUS = GBLCoRep.ISEC_CoPrintDataField("AYSUKU", Trim(Strf_.StrB(InsData, 5, 2)))

        ' GetNagasa still receives CompreskW, but this form prints NAGASA, TAKASA1 and TAKASA2 as
        ' empty strings.
        GetNagasa(ACPI.Machine.CompreskW, TakasaSTART, TakasaEND, HEATER)
        InsData = ACPI.Machine.CapaC
        STATUS = GBLCoRep.ISEC_CoPrintDataField("TREIBOU", Strf_.strform(W_to_kW(InsData), 5, 1))
        STATUS = GBLCoRep.ISEC_CoPrintDataField("NAGASA", "")
        InsData = ACPI.Machine.CapaH
        STATUS = GBLCoRep.ISEC_CoPrintDataField("TDANBOU", Strf_.strform(W_to_kW(InsData), 5, 1))

        STATUS = GBLCoRep.ISEC_CoPrintDataField("TAKASA1", "")
        STATUS = GBLCoRep.ISEC_CoPrintDataField("TAKASA2", "")

        ' Same rule as PrnACP23: only Syurui 3 or 4 with a nonzero Hojo mark the right position
        ' and print HEATER below.
        If ACPI.Syurui = 3 Or ACPI.Syurui = 4 Then 'TEAC, TERMINALCAE
            If ACPI.Plan.Hojo = 0 Then
                Call DrawCIRCLE(7120, 15100, 120)
            Else
                Call DrawCIRCLE(8370, 15100, 120)
            End If
        Else
            Call DrawCIRCLE(7120, 15100, 120)
        End If

        If ACPI.Syurui = 3 Or ACPI.Syurui = 4 Then 'TEAC, TERMINALCAE
            If ACPI.Plan.Hojo <> 0 Then
                InsData = ACPI.Machine.hekW
                STATUS = GBLCoRep.ISEC_CoPrintDataField("HEATER", Strf_.Strf(InsData, 5, 1))
            End If
        End If

        'メーカー情報
        If ACPI.Syurui = 1 Then
            ' Maker information uses 1 for Syurui 1 and 2 otherwise, as in PrnACP21.
            Call gPrintMakerInfo(ACPI.MakerRecNo, 1, frmMPrn8.gGetIsPrnMKInfo)
        Else
            Call gPrintMakerInfo(ACPI.MakerRecNo, 2, frmMPrn8.gGetIsPrnMKInfo)
        End If

        'プログレスバー対応 2015/07/23
        If (frmMPrn8.ChkCancel() = True) Then
            ' Cancel returns 9 after outputting the page and calling ISEC_ExceptionTerm, without
            ' advancing MeterCNT.
            STATUS = 9 'キャンセル

            wRet = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）")
            wRet = GBLCoRep.ISEC_CoPrintOut()
            wRet = GBLCoRep.ISEC_ExceptionTerm()
        Else
            ' The normal path repeats PrnACP21's closing order, and STATUS becomes
            ' ISEC_CoPrintOut's result.
            Call gDisablePrnByCalc(ACPI.Plan.KeisanKubun)
            gPrintHeadFootPageNo(0, 0) 'ヘッダーフッタ情報書き込み

            wRet = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）")
            STATUS = GBLCoRep.ISEC_CoPrintOut()

            MeterCNT = MeterCNT + 1
            frmMPrn8.ProgressBar1.Value = Int(MeterCNT / MeterMax * 100) 'プログレスバー設定 2015/07/23
            frmMPrn8.Refresh() 'プログレスバー再描画 2015/07/23
        End If

        ' The returned STATUS is either 9 or the ISEC_CoPrintOut result, never an earlier
        ' field-write status.
        PrnACP24N = STATUS

        With GBLDebugTrace
            .ZZExit("PrnACP24N" & CStr(PrnACP24N))
        End With
    End Function

    ''' <summary>
    ''' 外気冷房ノズル手入力用
    ''' </summary>
    ''' <param name="Plan">Acpの計画条件</param>
    ''' <remarks></remarks>
    Public Sub gPrnGsExpress(ByRef Plan As typAcp.ACPPlanCondRec)
        ' gPrnGsExpress writes outdoor air, xi, xo and Gs in one of two layouts chosen by
        ' KeisanRout, which ACPInpRoom.gGetExpressOAX returns together with four numeric strings.
        ' With KeisanRout the second amount of each pair is shown and the Gs expression glyphs are
        ' filled. Otherwise those positions are written blank.
        Dim oa As Double
        Dim oaX As Double
        Dim am As Short
        Dim Check As Boolean = False
        Dim KeisanRout As Boolean = False
        Dim STATUS As Short


        Dim wOAStr As String
        Dim wOAXStr As String
        Dim wXoStr As String
        Dim wXoXStr As String

        'デバック用------------------------------------------------------
        Const MyName As String = "gPrnGsExpress"

        ' Entry trace, paired with ZZExit using the same MyName.
        With GBLDebugTrace
            .ZZEnt(MyName)
        End With
        '----------------------------------------------------------------

        Call ACPInpRoom.gGetExpressOAX(Plan, wOAStr, wOAXStr, wXoStr, wXoXStr, KeisanRout)
        ' CDbl needs each returned string to hold a number; text that does not parse throws
        ' InvalidCastException.
        oa = CDbl(wOAStr)
        oaX = CDbl(wOAXStr)

        '外気量
        STATUS = GBLCoRep.ISEC_CoPrintDataField("OA", Strf_.Strf(oa + oaX, 6))
        ' OA shows the sum of both amounts, so 300 and 80 print as 380. OA1 shows the first amount
        ' alone, and OA2 shows the second only when KeisanRout is True. IIf evaluates both
        ' branches, so strform runs on oaX even when the blank is chosen.
        STATUS = GBLCoRep.ISEC_CoPrintDataField("OA1", Strf_.strform(oa, 6))
        STATUS = GBLCoRep.ISEC_CoPrintDataField("OA2", IIf(KeisanRout, Strf_.strform(oaX, 6), ""))

        '比容積
        oa = Plan.xi
        ' The same plan xi is written to all three xi fields, with xi2 blank unless KeisanRout is
        ' True.
        STATUS = GBLCoRep.ISEC_CoPrintDataField("xi", Strf_.Strf(oa, 6, 4))
        STATUS = GBLCoRep.ISEC_CoPrintDataField("xi1", Strf_.strform(oa, 6, 4))
        STATUS = GBLCoRep.ISEC_CoPrintDataField("xi2", IIf(KeisanRout, Strf_.strform(oa, 6, 4), ""))

        '返り外気量
        oa = CDbl(wXoStr)
        ' xo and xo1 come from the first returned string and xo2 from the second, again only with
        ' KeisanRout.
        oaX = CDbl(wXoXStr)
        STATUS = GBLCoRep.ISEC_CoPrintDataField("xo", Strf_.Strf(oa, 6, 4))
        STATUS = GBLCoRep.ISEC_CoPrintDataField("xo1", Strf_.strform(oa, 6, 4))
        STATUS = GBLCoRep.ISEC_CoPrintDataField("xo2", IIf(KeisanRout, Strf_.strform(oaX, 6, 4), ""))

        '外気冷房乗数
        oa = Plan.Gs
        ' Gs itself is always written; the branch below decides which position in the expression
        ' shows it.
        STATUS = GBLCoRep.ISEC_CoPrintDataField("Gs", Strf_.Strf(oa, 6, 1))

        '小数の位置あわせ 2018/12/14----------------------------------------------------------------------------------
        If KeisanRout Then
            ' With KeisanRout the Gs value moves to Gs2 at the end of the expression, and the
            ' operators, brackets and the constant 1.2 are filled in. Both branches write the same
            ' ten fields: Gs1, Gs2, GsOp1, GsOp2 and GsExp1 to GsExp6.
            STATUS = GBLCoRep.ISEC_CoPrintDataField("Gs1", "")
            STATUS = GBLCoRep.ISEC_CoPrintDataField("Gs2", Strf_.strform(oa, 4, 1))
            STATUS = GBLCoRep.ISEC_CoPrintDataField("GsOp1", "＋")
            STATUS = GBLCoRep.ISEC_CoPrintDataField("GsOp2", "＝")
            STATUS = GBLCoRep.ISEC_CoPrintDataField("GsExp1", "1.2")
            STATUS = GBLCoRep.ISEC_CoPrintDataField("GsExp2", "×")
            STATUS = GBLCoRep.ISEC_CoPrintDataField("GsExp3", "×")
            STATUS = GBLCoRep.ISEC_CoPrintDataField("GsExp4", "（")
            STATUS = GBLCoRep.ISEC_CoPrintDataField("GsExp5", "－")
            STATUS = GBLCoRep.ISEC_CoPrintDataField("GsExp6", "）")
        Else
            ' Without KeisanRout, Gs1 carries the value after "＝", and Gs2, GsOp2 and every GsExp
            ' field are written empty.
            STATUS = GBLCoRep.ISEC_CoPrintDataField("Gs1", Strf_.strform(oa, 4, 1))
            STATUS = GBLCoRep.ISEC_CoPrintDataField("Gs2", "")
            STATUS = GBLCoRep.ISEC_CoPrintDataField("GsOp1", "＝")
            STATUS = GBLCoRep.ISEC_CoPrintDataField("GsOp2", "")
            ' The loop builds the names GsExp1 to GsExp6 from the counter, blanking the six
            ' positions that the other branch fills.
            For am = 1 To 6
                STATUS = GBLCoRep.ISEC_CoPrintDataField("GsExp" & am, "")
            Next
        End If
        '----------------------------------------------------------------------------------------------------------------

        'デバック用------------------------------------------------------
        With GBLDebugTrace
            ' Exit trace for MyName; no status is returned to the caller.
            .ZZExit(MyName)
        End With
        '----------------------------------------------------------------

    End Sub


End Module
