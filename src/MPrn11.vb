' Prints one psychrometric chart report page for each system that ReadDCUKei returns, filling both
' the chart drawing and the form fields. MPrn11_PrnInitialize opens the print job, sets line
' widths from the printer resolution and applies the default drawing settings. MPrn11_ExecPrint
' then, for each system, sets GBL_KEITOU and switches to the NM10.CFX form before calling
' PrnSENZU. PrnSENZU draws the chart grid (drawSenzuBaselineHC and its draw helpers), computes the
' SHF from the room and zone work files, plots the state points with PlotSenzuSub, and fills the
' data fields with PrnFOOTN. Every shape passes through gline, gcircle, gcircle2, gcirclefill and
' gtext, which map chart coordinates to device coordinates with HCleft, HCtop and HCscaleX/Y.
' Progress and cancellation run through frmMPrn11, and a cancel shows up as return code 9.
Option Strict Off
Option Explicit On

Module MPrn11
    Private Const AC_UNIT As Short = 1       ''ユニタリ
    ''' <summary>
    ''' Passed to ISEC_CoSetPrinterDriver in MPrn11_PrnInitialize.
    ''' </summary>
    Private Const AC_COMPACT As Short = 2    ''コンパクト

    ''' <summary>
    ''' Filled only by MPrn11_PrnInitialize, from the printer dpi, and zero until then, so
    ''' initialization has to come before any drawing. Drawing code uses LINE_WIDTH_1 as the normal
    ''' pen, half of it for fine grid lines and four times it for highlighted rays. LINE_WIDTH_2 is
    ''' the heavy pen for frames, the saturation curve and scale lines.
    ''' </summary>
    Private LINE_WIDTH_1 As Integer
    Private LINE_WIDTH_2 As Integer
    Private LINE_WIDTH_3 As Integer

    ''' <summary>
    ''' Set to True once ISEC_COINITNAME has been called.
    ''' </summary>
    Private PVTPrintOpenFlag As Boolean
    Private PVT_Title As String
    Private KindOfAC As Short
    Private prndpi As Single
    ''' <summary>
    ''' Stored by SetPrintStatus and read in MPrn11_PrnInitialize by glGetPrintStatus and
    ''' giSetObjFileName, so SetPrintStatus must be called first.
    ''' </summary>
    Private PVTPrintStatus As Short
    ''' <summary>
    ''' Handed to giSetObjFileName during initialization. GetPVTTempFile returns whatever it holds.
    ''' </summary>
    Private PVTTempFile As String

    Private Const DAN_4SUB_INDEX As Short = 9

    ''' <summary>
    ''' Init_Kessen fills rows 1 to 10 of columns 1 and 2. The two label sets are identical except
    ''' for row 9, which only column 2 fills. Rows 6 to 8 hold empty text.
    ''' </summary>
    Private TI(,) As String = New String(10, 2) {}
    ''' <summary>
    ''' Column 0 holds the lookup key and column 1 holds a comma-separated wiring string.
    ''' Init_Kessen fills rows 1 and 9, and SearchKessen scans rows 1 to 12.
    ''' </summary>
    Private Kessen(,) As String = New String(15, 1) {}

    ''' <summary>
    ''' Draws a filled disc with a fill style chosen by FC. "BLACK" uses pattern 0 with long setting
    ''' 4 at 1. Any other text uses setting 4 at 0 with pattern 11. Both branches end with pattern
    ''' 11 and setting 4 at 1, the state that drawSenzuBaselineHC and MPrn11_PrnInitialize
    ''' establish, so later lines and circles keep the default style.
    ''' </summary>
    Private Sub gcirclefillcolor(ByRef xo As Single, ByRef yo As Single, ByRef R As Integer, ByRef FC As String)
        Dim ret As Integer

        If FC = "BLACK" Then
            ret = GBLCoRep.ISEC_COSetLong(4, 1)
            ret = GBLCoRep.ISEC_CoSetPattern(0)
            Call gcirclefill(xo, yo, R)
            ret = GBLCoRep.ISEC_CoSetPattern(11)
        Else
            ret = GBLCoRep.ISEC_COSetLong(4, 0)
            ret = GBLCoRep.ISEC_CoSetPattern(11)
            Call gcirclefill(xo, yo, R)
            ret = GBLCoRep.ISEC_COSetLong(4, 1)
        End If
    End Sub

    ''' <summary>
    ''' Linear scan where the first matching key wins and lary is set to its row. For example,
    ''' "SENZUH1" yields 9, and an unknown key leaves lary at 0.
    ''' </summary>
    Private Sub SearchKessen(ByRef arg As String, ByRef lary As Short)
        Dim i As Short

        ' Cleared first so that a key with no match returns 0 and not the caller's previous value.
        lary = 0
        For i = 1 To 12
            If Kessen(i, 0) = arg Then
                lary = i
                Exit For
            End If
        Next i
    End Sub

    ''' <summary>
    ''' Builds the wiring strings that PlotSenzuSub reads and the TI labels. MPrn11_ExecPrint calls
    ''' it at the start of every run, so the tables are rebuilt each time. In each wiring string,
    ''' the first number is the point count and the second is the line count. Each following pair is
    ''' the start and end point of one line.
    ''' </summary>
    Private Sub Init_Kessen()
        GBLDebugTrace.ZZEnt("Init_Kessen")

        Kessen(1, 0) = "SENZUC1"
        ' Traced: 5 points and 4 lines, joining 1–3, 1–5, 3–4 and 2–4.
        Kessen(1, 1) = "5, 4, 1, 3, 1, 5, 3, 4, 2, 4"

        Kessen(9, 0) = "SENZUH1"
        ' Traced: 6 points and 3 lines, joining 1–3, 1–4 and 2–4.
        Kessen(9, 1) = "6, 3, 1, 3, 1, 4, 2, 4"

        TI(1, 1) = "①室内空気"
        TI(2, 1) = "②設計用外気"
        TI(3, 1) = "③顕熱コイル出口空気"
        TI(4, 1) = "④潜熱コイル出口空気"
        TI(5, 1) = "⑤混合空気"
        TI(6, 1) = ""
        TI(7, 1) = ""
        TI(8, 1) = ""
        TI(9, 1) = ""
        TI(10, 1) = "全熱交換器出口空気"

        TI(1, 2) = "①室内空気"
        TI(2, 2) = "②設計用外気"
        TI(3, 2) = "③顕熱コイル出口空気"
        TI(4, 2) = "④潜熱コイル出口空気"
        TI(5, 2) = "⑤混合空気"
        TI(6, 2) = ""
        TI(7, 2) = ""
        TI(8, 2) = ""
        ' The only row where the second label set differs from the first.
        TI(9, 2) = "（④'潜熱コイル加湿出口）"
        TI(10, 2) = "全熱交換器出口空気"

        GBLDebugTrace.ZZExit("Init_Kessen")
    End Sub

    ''' <summary>
    ''' Maps the hour code 1 to 4 to a fixed-width label and writes it to the HOUR form field,
    ''' returning the print call's result. The same codes 1 to 4 index K_Qs in CalcACUSHF. ILP and
    ''' KCNT are not read here. Any runtime error is raised again to the caller with its original
    ''' number, source and description.
    ''' </summary>
    Private Function PrnHEAD(ByRef DCUDATA As TypAcdcu.DCUInformRec, ByRef ILP As Short, ByRef KCNT As Short) As Short
        Dim strTime As String
        Dim ret As Short

        On Error GoTo gcp_err
        PrnHEAD = 0
        GBLDebugTrace.ZZEnt("PrnHEAD")

        Select Case DCUDATA.Ventirate.Hour
            Case 1 : strTime = " ９時 "
            Case 2 : strTime = "１２時"
            Case 3 : strTime = "１４時"
            Case 4 : strTime = "１６時"
        End Select
        ret = GBLCoRep.ISEC_CoPrintDataField("HOUR", strTime)

gcp_End:
        PrnHEAD = ret
        GBLDebugTrace.ZZExit("PrnHEAD " & ret)
        Exit Function
gcp_err:
        Err.Raise(Err.Number, Err.Source, Err.Description)
        ret = -2
        Resume gcp_End
    End Function

    ''' <summary>
    ''' Draws one system's chart and fills its fields, in this order: grid, hour label, state-point
    ''' plots, footer fields. It returns 0 on success, a negative code when the SHF work files fail,
    ''' and 9 when the user cancels. DCUDATA must already hold this system's results and GBL_KEITOU
    ''' must be this system's record, because CalcACUSHF and PrnFOOTN read it.
    ''' </summary>
    Private Function PrnSENZU(ByRef ILP As Short, ByRef KCNT As Short, ByRef DCUDATA As TypAcdcu.DCUInformRec) As Short
        Dim Air(10, 2) As typAcu.AirState
        Dim kanno As Short
        Dim nerr As Short
        Dim xpos, ypos As Double
        Dim prog As Short
        Dim kst As Short
        Dim SHF As Double
        Dim Vent_Qs As Integer

        Dim alsenz(2) As Short

        On Error GoTo gcp_err
        PrnSENZU = 0
        GBLDebugTrace.ZZEnt("PrnSENZU")
        nerr = 0

        ' xpos and ypos are the progress numerator and denominator, not page coordinates. With 2
        ' systems, the second system (ILP 2) starts at 100 of 200. The grid drawing adds 65 and
        ' the three steps below add 10 each, so that system ends at 195, which is 97%.
        xpos = (ILP - 1) * 100
        ypos = KCNT * 100

        PVT_Title = "ダブルコイル空調システムの算定"

        ' ==================================================
        ' 主計算　/ACDCUSHF.FOR(主計算)によって計算された処理結果を
        ' 　　　　データエリアから読み出す
        ' --------------------------------------------------
        For kanno = 1 To 10
            ' Shifts from the 0-based Airc array to rows 1 to 10. CalENTAL then recomputes h from
            ' t and X instead of keeping the stored enthalpy.
            Air(kanno, 1) = DCUDATA.AirPicture.Airc(kanno - 1)
            Call CalENTAL(Air(kanno, 1).t, Air(kanno, 1).X, Air(kanno, 1).h)
        Next kanno
        alsenz(1) = 1
        For kanno = 1 To 10
            Air(kanno, 2) = DCUDATA.AirPicture.Airh(kanno - 1)
            Call CalENTAL(Air(kanno, 2).t, Air(kanno, 2).X, Air(kanno, 2).h)
        Next kanno
        ' Kashitsu is offset by 1 so that both entries are 1-based.
        alsenz(2) = DCUDATA.Ventirate.Kashitsu + 1
        ' --------------------------------------------------

        nerr = CalcACUSHF(GBL_KEITOU.DiscrimNo, DCUDATA.Ventirate.Hour, SHF)
        ' A negative result means a work file could not be opened or read. Drawing is skipped, and
        ' MPrn11_ExecPrint aborts the whole job on negative codes.
        If nerr < 0 Then GoTo gcp_Exit
        ' Passed as OA to PlotSenzuSub, where a value of 0 hides point 2 and every line touching
        ' it.
        Vent_Qs = DCUDATA.Ventirate.OAtot

        ' xpos is passed by reference as count, so it comes back advanced by the grid drawing's
        ' progress steps. The Kashitsu value is passed in the kst slot, and draw熱水分比 uses it to
        ' choose which ray to thicken.
        nerr = drawSenzuBaselineHC(ypos, xpos, DCUDATA.Ventirate.Kashitsu, DCUDATA.Capacity.KeisanKubun)

        ' Any nonzero result, including the cancel code 9, ends the page here without plots or
        ' fields.
        If nerr Then GoTo gcp_Exit

        nerr = PrnHEAD(DCUDATA, ILP, KCNT)

        xpos = xpos + 10
        ' Example: xpos 75 and ypos 200 give 37. The value is capped at 100 so the progress bar
        ' never receives an out-of-range value.
        prog = Int(xpos / ypos * 100)
        If prog > 100 Then prog = 100
        frmMPrn11.ProgressBar1.Value = prog
        frmMPrn11.Refresh()

        ' A cancel returns 9. MPrn11_ExecPrint only aborts on negative codes, so it relies on its
        ' own ChkCancel check to stop.
        If frmMPrn11.ChkCancel() Then
            nerr = 9
            GoTo gcp_Exit
        End If

        ' KeisanKubun 1 plots both the cooling set (kind 1) and the heating set (kind 2), 2 plots
        ' only cooling, and 3 plots only heating.
        kst = DCUDATA.Capacity.KeisanKubun
        If kst = 1 Or kst = 2 Then
            nerr = PlotSenzuSub(Air, alsenz, 1, SHF, Vent_Qs)
        End If

        If kst = 1 Or kst = 3 Then
            ' The heating plot is given SHF 0, while the computed SHF goes only to the cooling
            ' plot and the footer.
            nerr = PlotSenzuSub(Air, alsenz, 2, 0, Vent_Qs)
        End If

        xpos = xpos + 10
        prog = Int(xpos / ypos * 100)
        If prog > 100 Then prog = 100
        frmMPrn11.ProgressBar1.Value = prog
        frmMPrn11.Refresh()

        If frmMPrn11.ChkCancel() Then
            nerr = 9
            GoTo gcp_Exit
        End If

        ' Receives the same SHF that CalcACUSHF produced, so the printed SHF matches the plotted
        ' cooling state.
        nerr = PrnFOOTN(DCUDATA, ILP, KCNT, SHF)
        Call gDisablePrnByCalc(kst, GBL_KEITOU.Syukei)

        xpos = xpos + 10
        prog = Int(xpos / ypos * 100)
        If prog > 100 Then prog = 100
        frmMPrn11.ProgressBar1.Value = prog
        frmMPrn11.Refresh()

        If frmMPrn11.ChkCancel() Then
            nerr = 9
            GoTo gcp_Exit
        End If

gcp_Exit:
        PrnSENZU = nerr
        GBLDebugTrace.ZZExit("PrnSENZU " & nerr)
        Exit Function

gcp_err:
        Err.Raise(Err.Number, Err.Source, Err.Description)
        nerr = -2
        Resume gcp_Exit
    End Function

    ''' <summary>
    ''' Sums the sensible loads at the four hours and the latent load at the requested hour over
    ''' every room served by DiscrimNo. It then sets SHF to sensible divided by total for that hour,
    ''' and returns 0 on success or -1 when a work file cannot be opened. Other errors close both
    ''' files and are raised again with a file-specific description.
    ''' </summary>
    Private Function CalcACUSHF(ByRef DiscrimNo As Short, ByRef hour As Short, ByRef SHF As Double) As Short
        Dim Room As typAcr.RoomConditionRec
        Dim Zone As typAcz.RoomZoneRec
        Dim K_Qs(4) As Integer
        Dim K_LH As Integer
        Dim ROMREC As Short
        Dim ZONEREC As Short
        Dim k, l, idx, zoneno As Short

        CalcACUSHF = 0
        On Error GoTo gcp_err
        GBLDebugTrace.ZZEnt("CalcACUSHF")

        ' Records are reset before reading so that no field carries over from an earlier call.
        Call Room.Initialize()
        Call Zone.Initialize()
        ' Slots 1 to 4 line up with hour codes 1 to 4, that is the qcSH9, qcSH12, qcSH14 and
        ' qcSH16 columns. Slot 0 is not filled.
        K_Qs(1) = 0
        K_Qs(2) = 0
        K_Qs(3) = 0
        K_Qs(4) = 0
        K_LH = 0

        ' FileOpenMan returns a negative handle on failure, which becomes the -1 result. If the
        ' .ZON open fails after .ROM succeeded, the exit path still closes the .ROM file.
        ROMREC = FileOpenMan(gblAce.GBL_WorkingDirectory & ".ROM", "RAND_RW", typAcr.RoomConditionRecLength)
        If ROMREC < 0 Then
            CalcACUSHF = -1
            GoTo gcp_Exit
        End If
        ZONEREC = FileOpenMan(gblAce.GBL_WorkingDirectory & ".ZON", "RAND_RW", typAcz.RoomZoneRecLength)
        If ZONEREC < 0 Then
            CalcACUSHF = -1
            GoTo gcp_Exit
        End If

        ' Record count is file length divided by record length. For example, 12000 bytes with
        ' 400-byte records gives 30 rooms, read as records 1 to 30.
        idx = LOF(ROMREC) / typAcr.RoomConditionRecLength

        For k = 1 To idx
            FileGet(ROMREC, Room, k)
            ' A room counts if either its own system number or its DiscrimNoM number equals
            ' DiscrimNo. The two cases add different zone entries below.
            If DiscrimNo = Room.ACN.DiscrimNo Or DiscrimNo = Room.ACN.DiscrimNoM Then
                zoneno = Room.ZoneRecNo
                ' The zone record is fetched by the room's ZoneRecNo, so rooms sharing a zone
                ' record add that record's loads once per room.
                FileGet(ZONEREC, Zone, zoneno)
                If DiscrimNo = Room.ACN.DiscrimNo Then
                    ' Integer division on the system number: for example, 2105 \ 1000 = 2. For
                    ' such systems only zone entry 0 is summed.
                    If ((Room.ACN.DiscrimNo \ 1000) = 2) Then
                        K_Qs(1) = K_Qs(1) + Zone.Zone(0).Qr.qcSH9
                        K_Qs(2) = K_Qs(2) + Zone.Zone(0).Qr.qcSH12
                        K_Qs(3) = K_Qs(3) + Zone.Zone(0).Qr.qcSH14
                        K_Qs(4) = K_Qs(4) + Zone.Zone(0).Qr.qcSH16

                        K_LH = K_LH + giGetLHByHour(Zone.Zone(0).Qr, hour)
                    Else
                        K_Qs(1) = K_Qs(1) + Zone.Zone(0).Qr.qcSH9
                        K_Qs(2) = K_Qs(2) + Zone.Zone(0).Qr.qcSH12
                        K_Qs(3) = K_Qs(3) + Zone.Zone(0).Qr.qcSH14
                        K_Qs(4) = K_Qs(4) + Zone.Zone(0).Qr.qcSH16

                        K_LH = K_LH + giGetLHByHour(Zone.Zone(0).Qr, hour)

                        ' Perimeter entries 1 to 4 are added only when DirectNo is positive and
                        ' UseNo is zero.
                        For l = 1 To 4
                            If Zone.Zone(l).DirectNo > 0 And Zone.Zone(l).UseNo = 0 Then
                                K_Qs(1) = K_Qs(1) + Zone.Zone(l).Qr.qcSH9
                                K_Qs(2) = K_Qs(2) + Zone.Zone(l).Qr.qcSH12
                                K_Qs(3) = K_Qs(3) + Zone.Zone(l).Qr.qcSH14
                                K_Qs(4) = K_Qs(4) + Zone.Zone(l).Qr.qcSH16
                                K_LH = K_LH + giGetLHByHour(Zone.Zone(l).Qr, hour)
                            End If
                        Next l
                    End If
                Else
                    ' A room matched through DiscrimNoM contributes only zone entry 1.
                    K_Qs(1) = K_Qs(1) + Zone.Zone(1).Qr.qcSH9
                    K_Qs(2) = K_Qs(2) + Zone.Zone(1).Qr.qcSH12
                    K_Qs(3) = K_Qs(3) + Zone.Zone(1).Qr.qcSH14
                    K_Qs(4) = K_Qs(4) + Zone.Zone(1).Qr.qcSH16
                    K_LH = K_LH + giGetLHByHour(Zone.Zone(1).Qr, hour)
                End If
            End If
        Next k
        ' Handles are zeroed after closing so that the cleanup at gcp_Exit does not close them a
        ' second time.
        FileClose(ZONEREC)
        ZONEREC = 0
        FileClose(ROMREC)
        ROMREC = 0
        ' Example: at hour code 2, K_Qs(2) = 8000 and K_LH = 2000 give SHF = 8000 / 10000 = 0.8. A
        ' zero or negative total falls back to 1 instead of dividing by zero.
        If K_Qs(hour) + K_LH > 0 Then
            SHF = K_Qs(hour) / (K_Qs(hour) + K_LH)
        Else
            SHF = 1
        End If

        ' The system record is read only to test Syukei. The same Syukei value also affects how
        ' PrnFOOTN prints the SHF field.
        Dim kc As typAck.KeitouInformRec
        Call mtGetKeitouInfByDiscrimNo(kc, DiscrimNo)
        '空調システムの中で外気冷房の系統のSHFは1にする
        '（冷凍機の運転時間にSHFが反映されるため、外気冷房の冷房運転は
        '停止しえないため、負荷計算上のSHFは常に1と考える）
        '(意匠系統の集計用系統の場合は実行端末のある系統と同じ)
        If kc.Syukei = 20103 Then
            SHF = 1
        End If

gcp_Exit:
        ' Reached both normally and from the early -1 returns, so it closes whatever is still
        ' open.
        If ROMREC > 0 Then FileClose(ROMREC)
        If ZONEREC > 0 Then FileClose(ZONEREC)
        GBLDebugTrace.ZZExit("CalcACUSHF")
        Exit Function
gcp_err:
        ' The error text is replaced with a work-file message, both files are closed, and the
        ' error is raised again to PrnSENZU.
        CalcACUSHF = -2
        Err.Description = FileErrorMessage(Err.Number, "作業用ファイル ZON または ROM")
        If ROMREC > 0 Then FileClose(ROMREC)
        If ZONEREC > 0 Then FileClose(ZONEREC)
        Err.Raise(Err.Number, Err.Source, Err.Description)
        Exit Function
    End Function

    ''' <summary>
    ''' Used on every abort path of MPrn11_ExecPrint instead of ISEC_COTerm, which only the normal
    ''' and cancel paths call.
    ''' </summary>
    Public Sub MPrn11_ExceptionTerm()
        Call GBLCoRep.ISEC_ExceptionTerm()
    End Sub

    ''' <summary>
    ''' Runs the whole print job and must follow MPrn11_PrnInitialize. It returns 0 on success, 5
    ''' when there are no systems, a negative code on read, form or drawing failure, and the
    ''' PrnSENZU result on cancel. Each abort path first sets the TAIOHNEN field and calls
    ''' ISEC_CoPrintOut, then ends through MPrn11_ExceptionTerm.
    ''' </summary>
    Public Function MPrn11_ExecPrint() As Short
        Dim KCNT As Short
        Dim nerr, i As Short
        Dim ret As Short
        Dim fileName As String
        Dim DCUDATA As TypAcdcu.DCUInformRec
        Dim boufData(150) As typAck.KeitouInformRec

        ret = 0
        On Error GoTo gcp_err
        GBLDebugTrace.ZZEnt("MPrn11_ExecPrint")

        ' PlotSenzuSub looks up these wiring strings, so they must be built before the loop.
        Call Init_Kessen()
        ' Fills KCNT and boufData, and the loop index i picks both the ReadDCUDT record and the
        ' matching boufData entry.
        nerr = ReadDCUKei(KCNT, boufData)

        If nerr Then
            ret = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）")
            ret = GBLCoRep.ISEC_CoPrintOut()
            Call MPrn11_ExceptionTerm()
            ret = nerr
            GoTo gcp_End
        End If
        ' An empty system list is reported as 5 after flushing and ending the job.
        If KCNT = 0 Then
            nerr = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）")
            ret = GBLCoRep.ISEC_CoPrintOut()
            Call MPrn11_ExceptionTerm()
            ret = 5
            GoTo gcp_End
        End If

        For i = 1 To KCNT
            ' A negative result aborts the job, while a positive one skips only this system and no
            ' page is produced for it.
            nerr = ReadDCUDT(i, DCUDATA, boufData)
            If nerr < 0 Then
                ret = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）")
                ret = GBLCoRep.ISEC_CoPrintOut()
                Call MPrn11_ExceptionTerm()
                ret = nerr
                GoTo gcp_End
            ElseIf nerr > 0 Then
                Continue For
            End If

            ' Global state read later by CalcACUSHF, PrnFOOTN and gDisablePrnByCalc, so it must be
            ' set before PrnSENZU.
            GBL_KEITOU = boufData(i)

            frmMPrn11.lblKeitou(0).Text = GBL_KEITOU.Kigou
            frmMPrn11.lblKeitou(1).Text = GBL_KEITOU.Meisyou

            ' The form is reloaded for every system, and its name is recorded in
            ' GBLPrintingFormName.
            nerr = GBLCoRep.ISEC_COChangeForm(GBL_SYSD & "NM10.CFX", WorkBuffer(0))
            GBLPrintingFormName = "NM10.CFX"
            If nerr < 0 Then
                ret = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）")
                ret = GBLCoRep.ISEC_CoPrintOut()
                Call MPrn11_ExceptionTerm()
                ret = nerr
                GoTo gcp_End
            End If

            fileName = ""
            nerr = GBLCoRep.ISEC_COPrintForm(fileName)

            ' Passes i and KCNT so the progress bar reflects the position across all systems.
            nerr = PrnSENZU(i, KCNT, DCUDATA)
            If nerr < 0 Then
                ret = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）")
                ret = GBLCoRep.ISEC_CoPrintOut()
                Call MPrn11_ExceptionTerm()
                ret = nerr
                GoTo gcp_End
            End If
            ' On cancel, ret takes the PrnSENZU result (0 or 9). The job then ends through
            ' ISEC_COTerm, as on the normal path, and not through the exception path.
            If frmMPrn11.ChkCancel() Then
                ret = nerr
                nerr = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）")
                nerr = GBLCoRep.ISEC_CoPrintOut()
                nerr = GBLCoRep.ISEC_COTerm()
                GoTo gcp_End
            End If

            ' After the fields are set, ISEC_CoPrintOut emits the page for this system. Each
            ' iteration produces one page.
            Call gPrintHeadFootPageNo(1, 2)    ''ヘッダー、フッターは印刷しない

            ' この時点でデータ出力
            nerr = GBLCoRep.ISEC_CoPrintDataField("TAIOHNEN", "（令和３年版）")
            nerr = GBLCoRep.ISEC_CoPrintOut()
        Next i

        ' プレビュー処理等
        nerr = GBLCoRep.ISEC_COTerm()

gcp_End:
        ' ret is set only on the failure and cancel paths, so a completed run returns 0.
        MPrn11_ExecPrint = ret
        GBLDebugTrace.ZZExit("MPrn11_ExecPrint " & ret)
        Exit Function

gcp_err:
        ' Errors are raised again to the caller with their original number, source and
        ' description.
        Err.Raise(Err.Number, Err.Source, Err.Description)
        Exit Function
    End Function

    ''' <summary>
    ''' Opens the print job and prepares shared drawing state. It returns 9 when giSetObjFileName
    ''' reports 999, in which case nothing is opened. Otherwise it returns the ISEC_COINITNAME
    ''' result.
    ''' </summary>
    Public Function MPrn11_PrnInitialize() As Short
        Dim ret As Short
        Dim ret2 As Short
        Dim intPrintStatus As Integer
        Dim xLeftMargin As Short
        Dim yTopMargin As Short
        Dim PrintMessage As String
        Dim ProgMsg As String
        Dim xmin As Integer
        Dim ymin As Integer
        Dim xmax As Integer
        Dim ymax As Integer
        Dim nscaledX As Integer
        Dim xOffset As Integer
        Dim yOffset As Integer
        Dim printmode As Integer
        Dim DATA As Integer

        On Error GoTo gcp_err

        GBLDebugTrace.ZZEnt("MPrn11_PrnInitialize")

        Call GBLCoRep.ISEC_CoGetPrinterQuality(prndpi)

        ' Pen widths shrink as resolution rises. For example, 360 dpi gives 1, 15 and 40, while
        ' 600 dpi gives 2, 13 and 25.
        If prndpi < 300 Then
            LINE_WIDTH_1 = 1
            LINE_WIDTH_2 = 28
            LINE_WIDTH_3 = 70
        ElseIf prndpi < 400 Then
            LINE_WIDTH_1 = 1
            LINE_WIDTH_2 = 15
            LINE_WIDTH_3 = 40
        Else
            LINE_WIDTH_1 = 2
            LINE_WIDTH_2 = 13
            LINE_WIDTH_3 = 25
        End If

        ' The user margins are converted by GetLandscapeMargin into the xOffset and yOffset passed
        ' to ISEC_COINITNAME.
        Call GBL_Appli.GetPrintMargin(xLeftMargin, yTopMargin)

        '   縦横の拡大倍率は1倍にしておく
        xmin = 0
        ymin = 0
        nscaledX = 100

        '　印刷状況の設定
        intPrintStatus = glGetPrintStatus(PVTPrintStatus)

        Call GetLandscapeMargin(xLeftMargin, yTopMargin, xOffset, yOffset)

        xmax = 0
        ymax = 0
        printmode = 0
        DATA = 0

        ProgMsg = GBL_SYSD & "NM10.cfx"

        ' PrintMessage and PVTTempFile are passed in here, and the job opens only if this call
        ' does not return 999.
        If giSetObjFileName(frmMPrn11, PVTPrintStatus, "ACE ダブルコイル空調システム 空気線図", PrintMessage, PVTTempFile) = 999 Then
            ret = 9
        Else
            ' The printer driver is chosen before ISEC_COINITNAME opens the job.
            ret2 = GBLCoRep.ISEC_CoSetPrinterDriver(AC_COMPACT, WorkBuffer(0))

            ret = GBLCoRep.ISEC_COINITNAME(xmin, ymin, intPrintStatus, nscaledX, xOffset, yOffset, xmax, ymax, printmode, DATA, ProgMsg, PrintMessage, 0, "ACE ダブルコイル空調システム 空気線図")

            PVTPrintOpenFlag = True

            ' These defaults must follow ISEC_COINITNAME. gcirclefillcolor assumes long setting 4
            ' is 1 and puts it back to 1 after use.
            ret2 = GBLCoRep.ISEC_COSetLong(2, 60)
            ret2 = GBLCoRep.ISEC_COSetLong(4, 1)
            ret2 = GBLCoRep.ISEC_COSetLong(10, -2147483630)
            ret2 = GBLCoRep.ISEC_COSetLong(11, -2147483643)
            ret2 = GBLCoRep.ISEC_COSetLong(5, 1)   ''色利用フラグをＯＮに

            ret2 = GBLCoRep.ISEC_CoSetString(6, "x")

            ' The vector scales are reset to 1 before SETScrParaHC runs.
            GBL_VectPixeldX = 1
            GBL_VectPixeldY = 1
            GBL_VectScaledX = 1
            GBL_VectScaledY = 1

            Call SETScrParaHC()
        End If

        MPrn11_PrnInitialize = ret
        GBLDebugTrace.ZZExit("MPrn11_PrnInitialize")
        Exit Function
gcp_err:
        Err.Raise(Err.Number, Err.Source, Err.Description)
        Exit Function
    End Function

    ''' <summary>
    ''' Draws one curve per relative humidity from 10 to 100 in steps of 10. Each curve joins
    ''' dry-bulb points from -10 to 50, one per degree, giving 60 segments. It uses half the normal
    ''' pen and restores the normal width at the end.
    ''' </summary>
    Private Sub draw相対湿度()
        Dim ret As Integer
        Dim ts As Single
        Dim rh As Single            ''相対湿度RH(%)
        Dim x0 As Single
        Dim y0 As Single
        Dim x1 As Single
        Dim y1 As Single
        Dim idash As Short
        Dim xsub, ysub As Single

        ret = GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_1 / 2)

        For rh = 10 To 100 Step 10
            idash = 0

            ' The first point of each curve is only remembered. Each later point draws a segment
            ' from the previous point, and the same happens in draw飽和水蒸気.
            For ts = -10 To 50
                Call CalRHx_P(ts, rh, x0)
                Call CalENTAL(ts, x0, y0)
                Call AirToScr(x0, y0, x1, y1)

                If idash = 0 Then   ''開始
                    xsub = x1
                    ysub = y1
                    idash = 1
                Else
                    Call gline(xsub, ysub, x1, y1)
                    xsub = x1
                    ysub = y1
                End If

            Next ts
        Next rh

        ret = GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_1)
    End Sub

    ''' <summary>
    ''' Draws the enthalpy lines at each whole value from -5 to 140, every fifth one drawn as a full
    ''' line, with ticks at the slanted scale edge. It then draws that scale edge with the heavy
    ''' pen. Here the first coordinate passed to AirToScr is humidity and the second is enthalpy, as
    ''' elsewhere in this module.
    ''' </summary>
    Private Sub draw比エンタルピー()
        Dim r As Double
        Dim n, lhsub As Integer
        Dim idash As Short
        Dim wx, wt As Single
        Dim DB As Single
        Dim x1, y1, x2, y2 As Single
        Dim dx, dy As Single
        Dim ret As Integer
        Dim tA, xA, hA As Single
        Dim tB, xB, hB As Single
        Dim slope, icpt As Single

        ' Calx takes dry bulb and enthalpy and returns humidity, so the names are reversed here.
        ' hA is the humidity at dry bulb -7.8 and enthalpy 0, and hB is the humidity at dry bulb
        ' 26 and enthalpy 100. slope and icpt give a straight scale edge as humidity versus
        ' enthalpy.
        tA = 0.0!
        xA = -7.8!
        Call Calx(xA, tA, hA)
        tB = 100.0!
        xB = 26.0!
        Call Calx(xB, tB, hB)
        slope = (hB - hA) / (tB - tA)
        icpt = hA - slope * tA

        ' lhsub moves in steps of 10, so wx takes the whole values -5, -4, …, 140.
        For lhsub = -50 To 1400 Step 10
            wx = lhsub / 10

            ' Every fifth value, for example 5, 10 or 15, gets the full line (idash 3) and the
            ' longer tick.
            If wx Mod 5 = 0 Then
                idash = 3
            Else
                idash = 1
            End If

            ' The start point is at zero humidity. If that dry bulb would exceed 50, the point
            ' moves onto the 50-degree line, with humidity recomputed by Calx.
            wt = 0 : Call CalDB(wt, wx, DB)

            If DB > 50 Then
                DB = 50
                Call Calx(DB, wx, wt)
            End If

            Call AirToScr(wt, wx, x1, y1)

            ' The end point lies on the scale edge. For values at or below -6, it is instead taken
            ' on the -9.9-degree line.
            If wx <= -6 Then
                Call Calx(-9.9!, wx, wt)
            Else
                wt = slope * wx + icpt
            End If
            Call AirToScr(wt, wx, x2, y2)

            If lhsub = Int(wx) * 10 Then
                If idash = 3 Then
                    ret = GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_1)
                    gline(x1, y1, x2, y2)
                    ret = GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_1)
                Else
                    ret = GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_1)
                End If
            End If

            '' 目盛りを書く
            If wx >= -50 Then
                If wx Mod 5 = 0 Then
                    n = 25
                Else
                    n = 15
                End If
                ' Unit vector from the scale point back toward the start point. The tick runs 25
                ' units for every fifth value, otherwise 15. For example, at wx = 6 only a 15-unit
                ' tick is drawn.
                dx = x1 - x2
                dy = y1 - y2
                r = Math.Sqrt(dx ^ 2 + dy ^ 2)
                dx /= r
                dy /= r

                x1 = x2 + dx * n
                y1 = y2 + dy * n
                gline(x1, y1, x2, y2)
            End If
            System.Windows.Forms.Application.DoEvents() '' 画面更新

        Next lhsub

        ' Scale edge polyline through wx = -5, 5, …, 105. The loop stops after 105 because it
        ' exceeds 100, giving 11 segments.
        wx = -5
        wt = slope * wx + icpt
        Call AirToScr(wt, wx, x1, y1)
        ret = GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_2)

        Do
            wx = wx + 10
            wt = slope * wx + icpt
            Call AirToScr(wt, wx, x2, y2)
            gline(x1, y1, x2, y2)
            x1 = x2
            y1 = y2
        Loop Until wx > 100
        ret = GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_1)
        System.Windows.Forms.Application.DoEvents() '' 画面更新
    End Sub

    ''' <summary>
    ''' Draws the specific-volume lines for values 0.75 to 0.95 in steps of 0.01, using CalVDB for
    ''' dry bulb at a given humidity. Labels and short left-margin marks are drawn only up to 0.911.
    ''' </summary>
    Private Sub draw比容積()
        Dim ret As Integer
        Dim tu As Single
        Dim Y2 As Single
        Dim r As Double = 48
        Dim r2 As Double
        Dim i As Double
        Dim DR As Double
        Dim x11, y11 As Double
        Dim x12, y12 As Double
        Dim xd As String

        ret = GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_1 / 2)

        ' Short marks between the negative humidities -0.001 and -0.0015, which sit left of the
        ' zero-humidity edge.
        For tu = 0.75 To 0.911 Step 0.01
            i = -0.001
            Call CalVDB(tu, i, r)
            Call CalENTAL(r, i, Y2)
            Call AirToScr(i, Y2, x11, y11)

            i = -0.0015
            Call CalVDB(tu, i, r)
            Call CalENTAL(r, i, Y2)
            Call AirToScr(i, Y2, x12, y12)

            gline(x11, y11, x12, y12)
        Next tu

        ' Each line starts at zero humidity, with dry bulb capped at 50 and humidity recomputed by
        ' CalVX. It ends at the point Get_PsVDB returns for the same volume.
        For tu = 0.75 To 0.95 Step 0.01
            i = 0
            Call CalVDB(tu, i, r)

            If r > 50 Then
                r = 50
                Call CalVX(tu, r, i)
            End If

            Call CalENTAL(r, i, Y2)
            Call AirToScr(i, Y2, x11, y11)
            Call Get_PsVDB(tu, r, i, Y2)
            Call AirToScr(i, Y2, x12, y12)
            ret = GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_1 / 2)
            gline(x11, y11, x12, y12)
            ret = GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_1)

            ' The label is placed at humidity -0.00245, further left than the marks, and formatted
            ' with two decimals.
            If tu <= 0.911 Then
                DR = tu
                i = -0.00245
                Call CalVDB(tu, i, r2)
                Call CalENTAL(r2, i, Y2)
                Call AirToScr(i, Y2, x11, y11)

                xd = Strf(DR, 4, 2)
                ' Shifts the label left by half its width so that it is centered on the mark. For
                ' a 4-character label the shift is 4 × 1.5 / 2 = 3 character widths.
                x11 = Int(x11 - Len(xd) * GBL_VectSizeX * 1.5 / 2)
                y11 = Int(y11)
                Call DrawCoText(xd, 0.0#, x11, y11, 1, 1.0#, 0, 0, -1, "ＭＳ 明朝")
            End If
            System.Windows.Forms.Application.DoEvents() '' 画面更新
        Next tu
    End Sub

    ''' <summary>
    ''' Full circle of radius R. The start and end points are both at angle 0, so they coincide.
    ''' </summary>
    Private Sub gcircle(ByRef x0 As Single, ByRef y0 As Single, ByRef R As Integer)
        Dim ret As Integer
        Dim sx1 As Integer
        Dim sy1 As Integer
        Dim sx2 As Integer
        Dim sy2 As Integer
        Dim sx3 As Integer
        Dim sy3 As Integer
        Dim sx4 As Integer
        Dim sy4 As Integer

        ' The bounding box is mapped to device units, with y inverted about HCtop so that larger
        ' chart y is higher on the page.
        sx1 = HCleft + (x0 - R) * HCscaleX
        sy1 = HCtop - (y0 - R) * HCscaleY
        sx2 = HCleft + (x0 + R) * HCscaleX
        sy2 = HCtop - (y0 + R) * HCscaleY

        sx3 = HCleft + (x0 + Math.Cos(0) * R) * HCscaleX
        sy3 = HCtop - (y0 + Math.Sin(0) * R) * HCscaleY
        sx4 = HCleft + (x0 + Math.Cos(0) * R) * HCscaleX
        sy4 = HCtop - (y0 + Math.Sin(0) * R) * HCscaleY

        ret = GBLCoRep.ISEC_CoPrintArc(sx1, sy1, sx2, sy2, sx3, sy3, sx4, sy4, 0)

    End Sub

    ''' <summary>
    ''' Filled circle using the same bounding-box mapping as gcircle. Callers set the fill style
    ''' first, through gcirclefillcolor.
    ''' </summary>
    Private Sub gcirclefill(ByRef x0 As Single, ByRef y0 As Single, ByRef R As Integer)
        Dim ret As Integer
        Dim sx1 As Integer
        Dim sy1 As Integer
        Dim sx2 As Integer
        Dim sy2 As Integer
        Dim DC As Integer

        sx1 = HCleft + (x0 - R) * HCscaleX
        sy1 = HCtop - (y0 - R) * HCscaleY
        sx2 = HCleft + (x0 + R) * HCscaleX
        sy2 = HCtop - (y0 + R) * HCscaleY

        ret = GBLCoRep.ISEC_CoPrintCircle(sx1, sy1, sx2, sy2, DC)

    End Sub

    ''' <summary>
    ''' Arc from angle ag1 to ag2, in radians because they go straight into Math.Cos and Math.Sin.
    ''' draw熱水分比 supplies them from ATAN2 in radians.
    ''' </summary>
    Private Sub gcircle2(ByRef x0 As Single, ByRef y0 As Single, ByRef R As Double, ByRef ag1 As Single, ByRef ag2 As Single)
        Dim ret As Integer
        Dim sx1 As Integer
        Dim sy1 As Integer
        Dim sx2 As Integer
        Dim sy2 As Integer
        Dim sx3 As Integer
        Dim sy3 As Integer
        Dim sx4 As Integer
        Dim sy4 As Integer

        sx1 = HCleft + (x0 - R) * HCscaleX
        sy1 = HCtop - (y0 - R) * HCscaleY
        sx2 = HCleft + (x0 + R) * HCscaleX
        sy2 = HCtop - (y0 + R) * HCscaleY

        sx3 = HCleft + (x0 + Math.Cos(ag1) * R) * HCscaleX
        sy3 = HCtop - (y0 + Math.Sin(ag1) * R) * HCscaleY
        sx4 = HCleft + (x0 + Math.Cos(ag2) * R) * HCscaleX
        sy4 = HCtop - (y0 + Math.Sin(ag2) * R) * HCscaleY

        ret = GBLCoRep.ISEC_CoPrintArc(sx1, sy1, sx2, sy2, sx3, sy3, sx4, sy4, 0)
    End Sub

    ''' <summary>
    ''' Draws a chart-coordinate segment, clipped at the upper limit GBL_YW1 on y. A segment fully
    ''' above the limit is dropped. An end above the limit is moved to where the segment crosses it,
    ''' and the coordinates are then mapped to device units.
    ''' </summary>
    Private Sub gline(ByRef x0 As Single, ByRef y0 As Single, ByRef x1 As Single, ByRef y1 As Single)
        Dim ret As Integer
        Dim line_x0 As Single
        Dim sx0 As Integer
        Dim sy0 As Integer
        Dim sx1 As Integer
        Dim sy1 As Integer

        If y0 > GBL_YW1 And y1 > GBL_YW1 Then
            Exit Sub
        End If

        If y0 > GBL_YW1 Then
            ' Linear interpolation to the crossing point. Example: (0,0)–(10,20) with a limit of
            ' 10 ends at x = 10 × 10 / 20 = 5, y = 10. The divisor cannot be zero here because
            ' only one end is above the limit.
            line_x0 = (x0 - x1) * (GBL_YW1 - y1) / (y0 - y1) + x1
            sx0 = HCleft + line_x0 * HCscaleX
            sy0 = HCtop - GBL_YW1 * HCscaleY
        Else
            sx0 = HCleft + x0 * HCscaleX
            sy0 = HCtop - y0 * HCscaleY
        End If
        If y1 > GBL_YW1 Then    ''Ｙ座標が可読範囲にいる？
            line_x0 = (x1 - x0) * (GBL_YW1 - y0) / (y1 - y0) + x0
            sx1 = HCleft + line_x0 * HCscaleX
            sy1 = HCtop - GBL_YW1 * HCscaleY
        Else
            sx1 = HCleft + x1 * HCscaleX
            sy1 = HCtop - y1 * HCscaleY
        End If

        ret = GBLCoRep.ISEC_CoPrintLine(sx0, sy0, sx1, sy1)

    End Sub

    ''' <summary>
    ''' Coordinates are already scaled, so HCleft and HCtop are added without HCscaleX/Y. Text that
    ''' is empty after Trim is not sent to the printer.
    ''' </summary>
    Private Sub gtext(ByRef x0 As Double, ByRef y0 As Double, ByRef s As String)
        Dim ret As Integer
        Dim sx0 As Integer
        Dim sy0 As Integer
        Dim Len As Integer

        If Trim(s) = "" Then Exit Sub


        sx0 = HCleft + x0
        sy0 = HCtop - y0
        ' The text box width is 500 units per unit of KlenB length.
        Len = Strf_.KlenB(s) * 500

        ret = GBLCoRep.ISEC_CoPrintText(sx0, sy0, Len, 1, 1, s)

    End Sub

    ''' <summary>
    ''' Writes text at a chart point using a font of 300 × sx wide by 300 × sy high. Horizontal text
    ''' is sent in one piece, while rotated text goes one character at a time along the angle. TH is
    ''' in degrees. HF = 1 lowers the vertical offset to half the font height, and italic -1 means
    ''' no italic.
    ''' </summary>
    Private Sub DrawCoText(ByRef inString As String, ByRef TH As Double, ByRef xo As Single, ByRef yo As Single, ByRef sx As Integer, ByRef sy As Double, ByRef HF As Short, ByRef BK As Short, ByRef italic As Integer, ByVal fontname As String)
        Dim FontParams(8) As Integer
        Dim ret As Integer
        Dim fsizey As Double
        Dim yw As Integer
        Dim costh As Double
        Dim sinth As Double
        Dim startpos As Double
        Dim angle As Integer
        Dim i As Short
        Dim pos As Double
        Dim xr As Double
        Dim yr As Double

        GBLDebugTrace.ZZEnt("DrawCoText")

        If fontname = "" Then
            fontname = "ＭＳ 明朝"
        End If

        fsizey = 300 * sy

        If HF = 1 Then   ''はんかくなら（上つき？）
            yw = fsizey / 2
        Else
            yw = 0
        End If
        ' GBL_Rad converts TH from degrees for the trigonometry, and draw熱水分比 divides by it to
        ' produce TH.
        costh = Math.Cos(TH * GBL_Rad)
        sinth = Math.Sin(TH * GBL_Rad)
        If TH = 0 Then
            If italic = -1 Then
                ret = GBLCoRep.ISEC_CoCreateFont(300 * sx, 300 * sy, 0, 0, 0, 0, 0, 0, fontname, 0)
            Else
                ret = GBLCoRep.ISEC_CoCreateFont(300 * sx, 300 * sy, 0, 0, italic, 0, 0, 0, fontname, 0)
            End If

            If HF = 1 Then
                ' With sy = 1, HF = 1 gives an offset of 150, otherwise 300.
                yw = CInt(300 * sy) / 2
            Else
                yw = 300 * sy
            End If

            ' The chart coordinates are scaled here because gtext adds only the page origin.
            Call gtext(CDbl(xo * HCscaleX), CDbl(yo * HCscaleY + yw), inString)

        Else
            startpos = 0.0#
            angle = TH

            If italic = -1 Then
                ' Escapement 360 - angle is given to the font, so its rotation follows the angle
                ' passed in TH.
                ret = GBLCoRep.ISEC_CoCreateFont(300 * sx, 300 * sy, 360 - angle, 0, 0, 0, 0, 0, fontname, 0)
            Else
                ret = GBLCoRep.ISEC_CoCreateFont(300 * sx, 300 * sy, 360 - angle, 0, italic, 0, 0, 0, fontname, 0)
            End If

            If HF = 1 Then
                yw = CInt(300 * sy) / 2
            Else
                yw = 300 * sy
            End If

            For i = 1 To Len(inString)
                pos = startpos
                ' Rotates the offset (pos along the baseline, yw across it) by TH and adds the
                ' scaled anchor point. gtext then subtracts y from HCtop.
                xr = pos * costh + yw * sinth + xo * HCscaleX
                yr = -(pos * sinth - yw * costh) + yo * HCscaleY
                Call gtext(xr, yr, Mid(inString, i, 1))
                ' Each character advances half the font width, so a 3-character string covers
                ' positions 0, 150 and 300 when sx = 1.
                startpos = startpos + (300 * sx) / 2
            Next i
        End If

        GBLDebugTrace.ZZExit("DrawCoText")
    End Sub

    ''' <summary>
    ''' Heavy-pen polyline of the saturation curve, with points from Get_Steam at each whole degree
    ''' from -10 to 50.
    ''' </summary>
    Private Sub draw飽和水蒸気()
        Dim ret As Integer
        Dim xs, hs As Double
        Dim ts As Integer

        Dim x1, y1, x2, y2 As Single
        Dim idash As Short

        '' 飽和水蒸気線(緑色)
        ret = GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_2)

        idash = 0

        For ts = -10 To 50
            Call Get_Steam(ts, xs, hs)

            Call AirToScr(xs, hs, x1, y1)

            If idash = 0 Then   ''開始
                x2 = x1
                y2 = y1
                idash = 1
            Else
                Call gline(x2, y2, x1, y1)

                x2 = x1
                y2 = y1
            End If
        Next ts

        ret = GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_1)

    End Sub

    ''' <summary>
    ''' Draws constant-dry-bulb lines for -10 to 50. Each line runs from zero humidity up to
    ''' saturation, with humidity capped at 0.03. With lf nonzero every degree is drawn. With lf = 0
    ''' only multiples of 10 are drawn, which drawSenzuBaselineHC uses to redraw those lines after
    ''' the volume lines.
    ''' </summary>
    Private Sub draw乾球温度(ByRef lf As Short)
        Dim ret As Integer
        Dim ts As Short
        Dim r As Single
        Dim n, i, DR As Integer
        Dim xsub1, ysub1, xsub2, ysub2 As Single
        Dim tr As Single
        Dim tx As Single
        Dim s As String

        ts = -10
        i = 1
        Do

            n = 1
            ' n = 3 marks multiples of 10 and n = 7 marks the -10 and 50 edges. Only these pass
            ' when lf = 0.
            If (ts / 10 = Int(ts / 10)) Then
                n = 3
            End If
            If (ts = -10 Or ts = 50) Then
                n = 7
            End If
            If (lf <> 0 Or n <> 1) Then

                If ts = -10 Or ts = 50 Then
                    ret = GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_2)   ''外枠は太く描く
                Else
                    ret = GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_1)
                End If

                Call Get_Steam(ts, tr, r)

                ' Saturation humidity above 0.03 is clamped and the end enthalpy recomputed, so
                ' hot lines stop at the chart's top humidity.
                If tr > 0.03 Then
                    tr = 0.03
                    Call CalENTAL(ts, tr, r)
                End If
                Call AirToScr(tr, r, xsub1, ysub1)
                DR = 0
                tx = 0
                Call CalENTAL(ts, tx, r)
                Call AirToScr(tx, r, xsub1, ysub1)    ''最初の点は必ず最初に描く

                ' Steps humidity by 0.005 and lands exactly on tr. For example, tr = 0.012 gives
                ' 0.005, 0.010 and 0.012, which is 3 segments.
                Do
                    tx = tx + 0.005 ''精度上げる
                    If tx > tr Then
                        tx = tr
                        DR = 1
                    End If
                    Call CalENTAL(ts, tx, r)
                    Call AirToScr(tx, r, xsub2, ysub2)
                    gline(xsub1, ysub1, xsub2, ysub2)
                    xsub1 = xsub2
                    ysub1 = ysub2
                Loop While DR <> 1

                ret = GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_1)

                ' i counts every degree from 1, so odd i falls on even temperatures: -10, -8, …,
                ' 50. Labels are placed at humidity -0.0004, left of the zero edge, and centered.
                If i Mod 2 = 1 Then
                    ''奇数の場合実行
                    tr = -0.0004
                    Call CalENTAL(ts, tr, r)
                    Call AirToScr(tr, r, xsub1, ysub1)
                    s = LTrim(Str(ts))
                    xsub1 = Int(xsub1 - Len(s) * GBL_VectSizeX * 1 / 2)
                    ysub1 = Int(ysub1 - GBL_VectSizeY / 2)
                    Call DrawCoText(s, 0.0#, xsub1, ysub1, 1, 1.0#, 0, 0, -1, "")
                End If
            End If
            i = i + 1

            System.Windows.Forms.Application.DoEvents() '' 画面更新

            ts = ts + 1

        Loop While ts <= 50

    End Sub

    ''' <summary>
    ''' Draws the SHF scale. A reference point is marked, a vertical scale line is drawn at the x of
    ''' saturation at -10 degrees, and each SHF from 1.00 down to 0.35 gets a tick where its line
    ''' through the reference point meets that scale line.
    ''' </summary>
    Private Sub draw顕熱()
        Dim ret As Integer
        Dim xt(2), yt(2) As Single  ''x,y軸の座標
        Dim Ai, Bi As Single    ''変換係数
        Dim on_r As Double
        Dim n As Integer
        Dim p As Single
        Dim ax, ay As Single
        Dim x0, y0 As Single
        Dim x1, y1 As Single
        Dim x2, y2 As Single
        Dim xsub1, ysub1 As Single
        Dim xsub2, ysub2 As Single
        Dim ts As Short
        Dim tr As Single
        Dim tw, xw As Single
        Dim lbl As String
        Dim lx As Double
        Dim ly As Single

        Dim TS_REF As Single = 9.5 '基準温度は9.5℃
        Dim X_REF As Single = 0.0188 '基準絶対湿度は0.0188kg/kg'

        Dim shfi As Integer
        Dim tj As Single
        Dim DB As Single

        ' Marks the reference state (9.5 degrees, 0.0188) with a white disc, an outline and a
        ' crosshair. It is the first point of every line below.
        Call CalENTAL(TS_REF, X_REF, p)
        Call AirToScr(X_REF, p, x0, y0)

        xt(1) = x0
        yt(1) = y0

        Call gcirclefillcolor(x0, y0, 12, "WHITE")
        Call gcircle(x0, y0, 12)
        Call gline(x0 - 12, y0, x0 + 12, y0)
        Call gline(x0, y0 - 12, x0, y0 + 12)

        ts = -10

        ' The scale line's screen x comes from saturation at -10 degrees and runs vertically up to
        ' the reference point's y.
        Call Get_Steam(ts, tr, DB)

        Call AirToScr(tr, DB, xsub1, ysub1)

        ret = GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_2)
        gline(xsub1, ysub1, xsub1, y0)
        ret = GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_1)

        ' shfi runs 100 down to 35, so tj runs 1.00 down to 0.35.
        For shfi = 100 To 35 Step -1
            tj = shfi / 100
            tw = 9.5

            ' CalSHF returns temperature and humidity offsets for ratio tj. Subtracting them from
            ' the reference gives a second state on that ratio's line.
            Call CalSHF(TS_REF, X_REF, tj, tw, xw)

            Call CalENTAL(TS_REF - tw, X_REF - xw, DB)  ''点以外の座標に対するｴﾝﾀﾙﾋﾟ

            Call AirToScr(X_REF - xw, DB, xsub2, ysub2)   ''SHF(i/100)のときの座標

            xt(2) = xsub2   ''3つめ以降の座標
            yt(2) = ysub2

            ' CalAB fits screen line y = Ai·x + Bi through the reference point and the second
            ' state, and the tick is placed on that line.
            Call CalAB(xt, yt, Ai, Bi)

            x2 = xsub1
            y2 = x2 * Ai + Bi    ''SHFを曲線として表した時の座標

            ' Tick length is 20 at multiples of 10, 15 at multiples of 5, otherwise 10. For
            ' example, 0.85 gets 15.
            If shfi Mod 10 = 0 Then
                n = 20
            ElseIf shfi Mod 5 = 0 Then
                n = 15
            Else
                n = 10
            End If

            x1 = xsub1 + n
            y1 = x1 * Ai + Bi    ''n分だけ線分を表した座標

            Call gline(x1, y1, x2, y2)

            ' Labels appear at 1.0, 0.9, …, 0.4 and at 0.35.
            If (shfi Mod 10 = 0) Or (shfi = 35) Then

                on_r = tj

                lbl = Strf(on_r, 4, 2)
                ' A trailing zero is dropped, so 0.50 prints as 0.5 while 0.35 stays as is.
                If Right(lbl, 1) = "0" Then
                    lbl = Left(lbl, 3)
                End If

                lx = Int(x1)
                ly = Int(y1)
                Call DrawCoText(lbl, 0.0#, lx + 6, ly, 1, 1.0#, 1, 0, -1, "")

            End If
            ' At SHF 0.44 a longer line runs from the reference point to 40 units right of the
            ' scale line.
            If shfi = 44 Then
                x1 = xsub1 + 40
                y1 = x1 * Ai + Bi

                ax = x0
                ay = ax * Ai + Bi

                Call gline(ax, ay, x1, y1)
            End If
            System.Windows.Forms.Application.DoEvents() '' 画面更新
        Next shfi
    End Sub

    ''' <summary>
    ''' Draws the whole chart grid in a fixed order. Each draw helper is preceded by a progress step
    ''' of 5 on count, up to 13 steps or 65. Between helpers the cancel flag is polled, and a cancel
    ''' returns 9 immediately with count partly advanced. The kst value goes only to draw熱水分比.
    ''' </summary>
    Private Function drawSenzuBaselineHC(ByRef maxcount As Double, ByRef count As Double, ByRef kst As Short, ByVal piCalc As Short) As Short
        Dim ret As Integer
        Dim prog As Short
        Dim t55 As Single
        Dim x55, h55 As Double
        Dim r0, r1 As Double

        GBLDebugTrace.ZZEnt("drawSenzuBaselineHC")
        drawSenzuBaselineHC = 0

        'ロゴ枠色つぶし用
        ret = GBLCoRep.ISEC_CoCreateFont(300, 300, 0, 0, 0, 0, 0, 0, "ＭＳ ゴシック", 0)
        ret = GBLCoRep.ISEC_CoSetPattern(11)

        ' Converts the 300-unit font cell into chart units. Label-centering code in the helpers
        ' relies on these sizes, so they must be set before any helper runs.
        GBL_VectSizeX = 300 / HCscaleX / 2
        GBL_VectSizeY = 300 / HCscaleY

        count = count + 5
        prog = Int(count / maxcount * 100)
        If prog > 100 Then prog = 100
        frmMPrn11.ProgressBar1.Value = prog
        frmMPrn11.Refresh()

        ' The heat-moisture-ratio rays are drawn first, so later grid lines draw over them.
        Call draw熱水分比(kst, piCalc)

        If frmMPrn11.ChkCancel() Then
            drawSenzuBaselineHC = 9
            GoTo gcp_Exit
        End If

        count = count + 5
        prog = Int(count / maxcount * 100)
        If prog > 100 Then prog = 100
        frmMPrn11.ProgressBar1.Value = prog
        frmMPrn11.Refresh()

        Call draw絶対湿度(1)

        If frmMPrn11.ChkCancel() Then
            drawSenzuBaselineHC = 9
            GoTo gcp_Exit
        End If

        count = count + 5
        prog = Int(count / maxcount * 100)
        If prog > 100 Then prog = 100
        frmMPrn11.ProgressBar1.Value = prog
        frmMPrn11.Refresh()

        Call draw乾球温度(1)

        If frmMPrn11.ChkCancel() Then
            drawSenzuBaselineHC = 9
            GoTo gcp_Exit
        End If

        count = count + 5
        prog = Int(count / maxcount * 100)
        If prog > 100 Then prog = 100
        frmMPrn11.ProgressBar1.Value = prog
        frmMPrn11.Refresh()

        Call draw比エンタルピー()

        If frmMPrn11.ChkCancel() Then
            drawSenzuBaselineHC = 9
            GoTo gcp_Exit
        End If

        count = count + 5
        prog = Int(count / maxcount * 100)
        If prog > 100 Then prog = 100
        frmMPrn11.ProgressBar1.Value = prog
        frmMPrn11.Refresh()

        Call draw顕熱()

        If frmMPrn11.ChkCancel() Then
            drawSenzuBaselineHC = 9
            GoTo gcp_Exit
        End If

        count = count + 5
        prog = Int(count / maxcount * 100)
        If prog > 100 Then prog = 100
        frmMPrn11.ProgressBar1.Value = prog
        frmMPrn11.Refresh()

        Call draw比容積()

        If frmMPrn11.ChkCancel() Then
            drawSenzuBaselineHC = 9
            GoTo gcp_Exit
        End If

        ' Redraws only the decade dry-bulb lines so that they sit on top of the specific-volume
        ' lines drawn just before.
        Call draw乾球温度(0)

        count = count + 5
        prog = Int(count / maxcount * 100)
        If prog > 100 Then prog = 100
        frmMPrn11.ProgressBar1.Value = prog
        frmMPrn11.Refresh()

        Call draw相対湿度()

        If frmMPrn11.ChkCancel() Then
            drawSenzuBaselineHC = 9
            GoTo gcp_Exit
        End If

        count = count + 5
        prog = Int(count / maxcount * 100)
        If prog > 100 Then prog = 100
        frmMPrn11.ProgressBar1.Value = prog
        frmMPrn11.Refresh()

        Call draw飽和水蒸気()

        If frmMPrn11.ChkCancel() Then
            drawSenzuBaselineHC = 9
            GoTo gcp_Exit
        End If

        count = count + 5
        prog = Int(count / maxcount * 100)
        If prog > 100 Then prog = 100
        frmMPrn11.ProgressBar1.Value = prog
        frmMPrn11.Refresh()

        If frmMPrn11.ChkCancel() Then
            drawSenzuBaselineHC = 9
            GoTo gcp_Exit
        End If

        count = count + 5
        prog = Int(count / maxcount * 100)
        If prog > 100 Then prog = 100
        frmMPrn11.ProgressBar1.Value = prog
        frmMPrn11.Refresh()

        count = count + 5
        prog = Int(count / maxcount * 100)
        If prog > 100 Then prog = 100
        frmMPrn11.ProgressBar1.Value = prog
        frmMPrn11.Refresh()

        If frmMPrn11.ChkCancel() Then
            drawSenzuBaselineHC = 9
            GoTo gcp_Exit
        End If

        count = count + 5
        prog = Int(count / maxcount * 100)
        If prog > 100 Then prog = 100
        frmMPrn11.ProgressBar1.Value = prog
        frmMPrn11.Refresh()

        t55 = 55.5
        x55 = 0.009
        Call CalENTAL(t55, x55, h55)
        Call AirToScr(x55, h55, r0, r1)

        '◎プログレスバー"100%"表示
        count = count + 5
        prog = Int(count / maxcount * 100)
        If prog > 100 Then prog = 100
        frmMPrn11.ProgressBar1.Value = prog
        frmMPrn11.Refresh()

gcp_Exit:
        GBLDebugTrace.ZZExit("drawSenzuBaselineHC " & drawSenzuBaselineHC)
    End Function

    ''' <summary>
    ''' Draws the heat-moisture-ratio protractor around a reference point. Rays from that point are
    ''' marked by short ticks on an inner ring (radius 336) and an outer ring (radius 441), clipped
    ''' against two upper limits. It also draws the "± ∞" label and the arcs and horizontal lines
    ''' that close the rings where they meet the limits.
    ''' </summary>
    Private Sub draw熱水分比(ByRef kst As Short, ByVal piCalc As Short)
        Dim ibapitoku_red, ibapitoku_blue As Integer
        Dim ylim1, ylim2 As Single
        Dim wt, x, hb As Single
        Dim wx, wy As Single
        Dim lh, DH As Single
        Dim fdx, fdy As Single
        Dim lh_inc As Integer
        Dim ibx, ibyr As Short
        Dim iri, ibi As Integer
        Dim nq, nari, nari2 As Integer
        Dim wx0, wy0, x1, y1 As Single
        Dim wx1, wy1, wx2, wy2, wx3 As Single
        Dim bufD As Double
        Dim ltarg As String
        Dim ANGLE_TXT As Double
        Dim TH_X2 As Single
        Dim m As Integer
        Dim msize As Double
        Dim DB As Single
        Dim DB3 As Double
        Dim wWkTH1, wWkTH2 As Single
        Dim ret As Integer

        ' 熱水分比の罫線
        'はじめに罫線を全て描く
        ibapitoku_red = 336
        ibapitoku_blue = 441

        ' ylim1 bounds the inner ring 105 units below the chart top, and ylim2 bounds the outer
        ' ring at the top itself.
        ylim1 = GBL_YW1 - 105
        ylim2 = GBL_YW1

        ret = GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_1)

        ' 基準点
        wt = 9.0
        ' The reference state (9.0 degrees, 0.022) is marked with an outline and a crosshair. It
        ' is the origin of every ray.
        x = 0.022
        Call CalENTAL(wt, x, hb)
        Call AirToScr(x, hb, wx, wy)
        Call gcircle(wx, wy, 12)
        Call gline(wx - 12, wy, wx + 12, wy)
        Call gline(wx, wy - 12, wx, wy + 12)

        ' lh runs from -40000 to 40000 with uneven increments, and DH is the step Cal熱水分比方向ベクトル
        ' uses to find the direction.
        lh = -40000
        DH = 0.001

        While lh <= 40000

            ' Returns the ray direction (fdx, fdy). Ring positions are taken as the reference
            ' point plus direction times radius.
            Call Cal熱水分比方向ベクトル(wx, wy, lh, x, hb, DH, fdx, fdy)

            ibx = 0
            ibyr = 0
            iri = ibapitoku_red
            ibi = ibapitoku_blue
            ' When the ring point would pass ylim1, the radius is shortened to where the ray
            ' reaches ylim1, and the tick length is adjusted below.
            If fdy * ibapitoku_red + wy > ylim1 Then
                iri = (ylim1 - wy) / fdy
                ibx = 1
            End If
            If fdy * ibapitoku_blue + wy > ylim2 Then
                ibi = (ylim2 - wy) / fdy
                ' The outer radius is capped back at 441 except at lh = 3800.
                If ibi > ibapitoku_blue And lh <> 3800 Then
                    ibi = ibapitoku_blue
                End If
                ibyr = 1
            End If

            '短線の長さ
            Select Case lh
                ' Major ratios get 24-unit ticks and 2680 gets none. Every other value ends up
                ' with 10.
                Case -40000, -20000, -10000, -5000, -2000, -1000, -500,
                    0, 500, 1000, 1500, 1800, 2000, 2200, 2400, 2600, 2800,
                    3000, 3200, 3400, 3600, 3800, 4000, 4500, 5000, 6000,
                    7000, 8000, 10000, 15000, 20000, 40000
                    nq = 24
                Case 2680
                    nq = 0
                Case Else
                    If lh > 100 And lh <= 1100 And (lh / 50 = Int(lh / 50)) Then
                        nq = 10
                    ElseIf lh > 1100 And lh <= 2000 And (lh / 100 = Int(lh / 100)) Then
                        nq = 10
                    ElseIf lh > 2000 And lh <= 5000 And (lh / 500 = Int(lh / 500)) Then
                        nq = 10
                    ElseIf lh > -500 And lh <= 0 And (lh / 100 = Int(lh / 100)) Then
                        nq = 10
                    Else
                        nq = 10
                    End If
            End Select

            nari = nq
            nari2 = nq
            ' Dividing by fdy makes the tick's vertical span exactly nq on a clipped ray, because
            ' fdy × (nq / fdy) = nq.
            If ibx = 1 Then
                nari = nq / fdy
            End If

            ' The inner tick runs outward from the inner ring.
            wx0 = fdx * iri + wx
            wy0 = fdy * iri + wy
            x1 = fdx * (iri + nari) + wx
            y1 = fdy * (iri + nari) + wy
            Call gline(wx0, wy0, x1, y1)

            If ibyr = 1 Then
                nari2 = nq / fdy
            End If

            ' The outer tick runs inward from the outer ring.
            wx0 = fdx * (ibi - nari2) + wx
            wy0 = fdy * (ibi - nari2) + wy
            x1 = fdx * ibi + wx
            y1 = fdy * ibi + wy
            Call gline(wx0, wy0, x1, y1)

            ' The 5000 ray is drawn with a 4× pen from the reference point to 6 short of the inner
            ' ring.
            If lh = 5000 Then
                ret = GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_1 * 4)
                x1 = wx
                y1 = wy
                wx0 = fdx * (ibapitoku_red - 6) + wx
                wy0 = fdy * (ibapitoku_red - 6) + wy
                Call gline(wx0, wy0, x1, y1)
                ret = GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_1)

            End If

            ' Highlights the 2680 ray when the passed value is 1, or the 0 ray when it is 2 or
            ' more.
            If (kst = 1 And lh = 2680) Or (kst >= 2 And lh = 0) Then
                ret = GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_1 * 4)
                wx0 = fdx * (iri - 6) + wx
                wy0 = fdy * (iri - 6) + wy
                x1 = wx
                y1 = wy
                Call gline(wx0, wy0, x1, y1)
                ret = GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_1)
            End If


            ' Traced: -40000, -20000, -10000, -5000, -4000 … -2000, -1500, -1000, -500, -250, 0,
            ' 250, 500, then 100s to 1800 and 50s to 2650. After 2650 come 2680 and 2700, then 50s
            ' to 4000, 100s to 5000, 200s to 6000, 500s to 8000, then 9000, 10000, 15000, 20000
            ' and 40000. The loop ends at 60000.
            Select Case lh
                Case 2650
                    lh_inc = 30
                Case 2680
                    lh_inc = 20
                Case Is < -20000
                    lh_inc = 20000
                Case Is < -10000
                    lh_inc = 10000
                Case Is < -5000
                    lh_inc = 5000
                Case Is < -2000
                    lh_inc = 1000
                Case Is < -500
                    lh_inc = 500
                Case Is < 500
                    lh_inc = 250
                Case Is < 1800
                    lh_inc = 100
                Case Is < 4000
                    lh_inc = 50
                Case Is < 5000
                    lh_inc = 100
                Case Is < 6000
                    lh_inc = 200
                Case Is < 8000
                    lh_inc = 500
                Case Is < 10000
                    lh_inc = 1000
                Case Is < 20000
                    lh_inc = 5000
                Case Else
                    lh_inc = 20000
            End Select
            lh = lh + lh_inc
            System.Windows.Forms.Application.DoEvents() '' 画面更新
        End While

        ''熱水分比±∞の位置に文字と矢印を描く
        lh = 1.0E+10F
        ' A ratio of 1e10 gives the ray shared by plus and minus infinity, which receives 20-unit
        ' ticks and the label.
        Call Cal熱水分比方向ベクトル(wx, wy, lh, x, hb, DH, fdx, fdy)

        If fdy * ibapitoku_red + wy > ylim1 Then
            bufD = (ylim1 - wy) / fdy
            If bufD > ibapitoku_blue Then
                iri = ibapitoku_blue
            Else
                iri = bufD
            End If
            bufD = (ylim2 - wy) / fdy
            If bufD > ibapitoku_blue Then
                ibi = ibapitoku_blue
            Else
                ibi = bufD
            End If
        Else
            iri = ibapitoku_red
            ibi = ibapitoku_blue
        End If

        nari = 20
        wx0 = fdx * iri + wx
        wy0 = fdy * iri + wy
        x1 = fdx * (iri + nari) + wx
        y1 = fdy * (iri + nari) + wy
        Call gline(wx0, wy0, x1, y1)
        wx0 = fdx * (ibi - nari) + wx
        wy0 = fdy * (ibi - nari) + wy
        x1 = fdx * ibi + wx
        y1 = fdy * ibi + wy
        Call gline(wx0, wy0, x1, y1)

        ltarg = "± ∞"   ''文字
        ' The text angle comes from the ray slope in degrees. A vertical ray uses 270.
        If fdx = 0 Then
            ANGLE_TXT = 270
        Else
            ANGLE_TXT = 360 - (Math.Atan((fdy / fdx)) / GBL_Rad)
        End If

        ' With lh at 1e10, the second formula applies, placing the label midway between the rings
        ' and offset by its length.
        If lh >= 700 And lh <= 3800 Then
            TH_X2 = (iri + ibi) / 2 - KlenB(ltarg) / 2 * GBL_VectSizeX
        Else
            TH_X2 = (iri + ibi) / 2 + (KlenB(ltarg) - 1) / 2 * GBL_VectSizeX
        End If
        x1 = Int(fdx * TH_X2 + wx)
        y1 = Int(fdy * TH_X2 + wy)
        '真ん中に文字を書く
        m = 1    ''文字のサイズを有効にする
        msize = 0.8

        ''縦書き
        Call DrawCoText(ltarg, ANGLE_TXT, x1, y1, m, msize, 1, 0, -1, "ＭＳ 明朝")

        ' The ray at 3850 gives the arc's end angle. Each arc starts where its ring meets its
        ' limit, found by Pythagoras to the left of the reference point.
        lh = 3850
        DH = 0.001
        Call Cal熱水分比方向ベクトル(wx, wy, lh, x, hb, DH, fdx, fdy)

        Call Aircd.ATAN2(fdy, fdx, "RAD", wWkTH1)

        ret = GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_2)
        DB = ylim1 - wy
        ' Abs keeps the square root defined if the limit lies farther than the radius.
        DH = -Math.Sqrt(Math.Abs(iri ^ 2 - DB ^ 2))
        Call Aircd.ATAN2(DB, DH, "RAD", wWkTH2)
        DB3 = iri       ''この点を基本点とする
        Call gcircle2(wx, wy, DB3, wWkTH2, wWkTH1)

        ' The arc's start point is kept so that a horizontal line along the limit can join it.
        wx1 = wx + DH
        wy1 = wy + DB

        DB = ylim2 - wy
        DH = -Math.Sqrt(Math.Abs(ibi ^ 2 - DB ^ 2))
        Call Aircd.ATAN2(DB, DH, "RAD", wWkTH2)
        DB3 = ibi       ''この点を基本点とする
        Call gcircle2(wx, wy, DB3, wWkTH2, wWkTH1)

        wx2 = wx + DH
        wy2 = wy + DB

        ' Horizontal lines along ylim1 and ylim2 run from the arc start points to where the 3800
        ' ray crosses each limit.
        lh = 3800
        DH = 0.001
        Call Cal熱水分比方向ベクトル(wx, wy, lh, x, hb, DH, fdx, fdy)

        If fdy * ibapitoku_red + wy > ylim1 Then
            iri = (ylim1 - wy) / fdy
        End If

        wx3 = fdx * iri + wx
        Call gline(wx1, wy1, wx3, wy1)

        lh = 3800
        DH = 0.001
        Call Cal熱水分比方向ベクトル(wx, wy, lh, x, hb, DH, fdx, fdy)
        If fdy * ibapitoku_blue + wy > ylim2 Then
            iri = (ylim2 - wy) / fdy
        End If
        wx3 = fdx * iri + wx
        Call gline(wx2, wy2, wx3, wy2)

        ret = GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_1)
    End Sub

    ''' <summary>
    ''' Draws constant-humidity lines from 0 to 0.03 in steps of 0.001, or only the zero line when
    ''' lf = 0. Each line is horizontal, from the CalPWXDB dry bulb (clamped to -10) to 51 degrees,
    ''' and every second line is labeled at its right end.
    ''' </summary>
    Private Sub draw絶対湿度(ByRef lf As Short)
        Dim bx3 As Double
        Dim maxx2 As Double
        Dim maxx4 As Short
        Dim ret As Integer
        Dim DB As Single
        Dim hx As Single
        Dim x1, y1, x2, y2 As Single
        Dim lx As Double
        Dim ys As Single
        Dim dB4 As Double
        Dim n As Short
        Dim ltext As String

        If lf = 0 Then
            maxx2 = 0
        Else
            maxx2 = 0.03
        End If

        '' 絶対湿度線(水色)
        maxx4 = 0
        For bx3 = 0.0# To maxx2 Step 0.001
            ' The start dry bulb is floored at -10, the chart's left edge.
            Call CalPWXDB(bx3, DB)

            If (DB < -10) Then DB = -10
            If bx3 = 0.0# Then
                n = 7
            Else
                n = 1
            End If

            Call CalENTAL(DB, bx3, hx)
            Call AirToScr(bx3, hx, x1, y1)
            DB = 51
            Call CalENTAL(DB, bx3, hx)
            Call AirToScr(bx3, hx, x2, y2)

            ' The zero-humidity line is the heavy frame line, and the others use half the normal
            ' pen.
            If (n = 7) Then
                ret = GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_2)
                ' Both ends use y1, so the line stays level even if the 51-degree point maps to
                ' another y.
                gline(x1, y1, x2, y1)
                ret = GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_1)
            Else
                ret = GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_1 / 2)
                gline(x1, y1, x2, y1)
                ret = GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_1)
            End If

            ' maxx4 counts lines from 0, so labels fall on 0.000, 0.002, … with three decimals.
            If (maxx4 Mod 2 = 0) Then
                lx = Int(x2)
                ys = Int(y2)
                dB4 = bx3
                ltext = Strf(dB4, 5, 3)
                Call DrawCoText(ltext, 0.0#, lx + 4, ys, 1, 1.0#, 1, 0, -1, "ＭＳ 明朝")
            End If

            maxx4 = maxx4 + 1
            System.Windows.Forms.Application.DoEvents() '' 画面更新

        Next bx3

    End Sub

    '-------------------------------------------------------------
    '機能：状態点と線図の結線の印刷（画面の PlotSenzuSub に合わせる）
    '引数：AIRSET - 状態点（1～10，kind）
    '      FORM   - 形式（kind で引く）
    '      kind   - 1:冷房 2:暖房
    '      SHF    - 顕熱比（冷房時）
    '      OA     - 外気量（0 のとき点２を結ばない）
    '戻値：0
    '-------------------------------------------------------------
    Private Function PlotSenzuSub(ByRef AIRSET(,) As typAcu.AirState, ByRef FORM() As Short, ByVal kind As Integer, ByVal SHF As Double, ByVal OA As Integer) As Short
        ' Points 1 to 10 of the chosen kind are converted to screen positions. Their enthalpy is
        ' recomputed from t and X, which replaces the stored h.
        Dim KSNo As Short
        Dim PtX(10) As Double, PtY(10) As Double
        Dim P1 As Short, P2 As Short
        Dim IC(10) As String, ICC(10) As Short
        Dim FIC As String
        Dim NKess As Short, sq As Short
        Dim ii As Short, jj As Short, MM As Short, PP As Short
        Dim X As Single, Y As Single, XX As Single, YY As Single, S As Single
        Dim XXS As Single, YYS As Single, XXT As Single, YYT As Single, ZZ As Single
        Dim A As Double, T As Double
        Dim cw As Single
        Dim rc As Integer

        Call AppMain.GBLDebugTrace.ZZEnt("PlotSenzuSub")
        PlotSenzuSub = 0

        ' Labels are the point numbers themselves, and ICC maps position to point one-to-one.
        For ii = 1 To 10
            ICC(ii) = ii
            IC(ii) = CStr(ii)
        Next ii
        ' Kessen must already be filled by Init_Kessen. A missing key leaves KSNo at 0.
        If kind = 1 Then
            Call SearchKessen("SENZUC1", KSNo)
        Else
            Call SearchKessen("SENZUH1", KSNo)
        End If
        For ii = 1 To 10
            A = AIRSET(ii, kind).X
            T = AIRSET(ii, kind).h
            Call Aircd.CalENTAL(AIRSET(ii, kind).t, A, T)
            Call SetWin.AirToScr(A, T, PtX(ii), PtY(ii))
        Next ii

        ' 結線：先頭は点数，次が線数，以降が線ごとの始点・終点
        FIC = Kessen(KSNo, 1)
        ' For "5, 4, 1, 3, …" this gives NKess 5 and sq 4. The first line uses fields 3 and 4 (1
        ' to 3), the next fields 5 and 6, and so on.
        NKess = Val(MidDelim(FIC, 1))
        sq = Val(MidDelim(FIC, 2))
        rc = AppMain.GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_2, 0)
        For ii = 1 To sq
            P1 = Val(MidDelim(FIC, (ii - 1) * 2 + 3))
            P2 = Val(MidDelim(FIC, (ii - 1) * 2 + 4))
            ' 外気なしでは点２に掛かる線を引かない
            If Not (OA = 0 And (P1 = 2 Or P2 = 2)) Then
                ' When OA is 0, lines with either end at point 2 are skipped.
                Call gline(PtX(P1), PtY(P1), PtX(P2), PtY(P2))
            End If
        Next ii
        rc = AppMain.GBLCoRep.ISEC_CoSetLine(0, LINE_WIDTH_1, 0)

        ' 番号は点１のＸと各点Ｙの平均を中心に外側へ置く
        cw = gblSenzu.GBL_VectSizeY
        ' Labels are pushed away from a center at point 1's x and the mean y of the first NKess
        ' points.
        Y = 0
        For ii = 1 To NKess
            Y = Y + PtY(ICC(ii))
        Next ii
        X = PtX(1)
        Y = Y / NKess
        ' Points are processed from the last to the first, so lower-numbered markers and bubbles
        ' are drawn last and stay on top.
        For ii = NKess To 1 Step -1
            jj = ICC(ii)
            FIC = Microsoft.VisualBasic.Left(IC(jj), 2)
            ' With OA 0, point 2 gets neither a marker nor a label.
            If OA = 0 And Val(FIC) = 2 Then
            Else
                Call gcirclefillcolor(PtX(jj), PtY(jj), 12, "BLACK")
                ' Unit vector from the center to the point. A point exactly at the center is
                ' pushed straight up.
                XX = PtX(jj) - X
                YY = PtY(jj) - Y
                If XX = 0 And YY = 0 Then
                    XX = 0
                    YY = 1
                Else
                    S = System.Math.Sqrt(XX ^ 2 + YY ^ 2)
                    XX = XX / S
                    YY = YY / S
                End If
                ' Bubble radius is half of one character height plus 1. With cw = 30, ZZ = 16 and
                ' the bubble center sits 36 out from the point.
                ZZ = (cw + 2) / 2
                XXS = PtX(jj) + XX * cw * 1.2
                YYS = PtY(jj) + YY * cw * 1.2
                For MM = 1 To NKess
                    PP = ICC(MM)
                    XXT = PtX(PP) - XXS
                    YYT = PtY(PP) - YYS
                    S = System.Math.Sqrt(XXT ^ 2 + YYT ^ 2)
                    ' If the bubble center is within ZZ + 3 of any plotted point, including its
                    ' own, the direction is skewed toward horizontal. The bubble then moves in to
                    ' distance ZZ. With cw = 30 the threshold is 19, so a 36-unit placement
                    ' passes.
                    If (ZZ + 3) > S Then
                        XX = XX * 1.5
                        YY = YY * 0.5
                        S = System.Math.Sqrt(XX ^ 2 + YY ^ 2)
                        XX = XX / S
                        YY = YY / S
                        XXS = PtX(jj) + XX * ZZ
                        YYS = PtY(jj) + YY * ZZ
                    End If
                Next MM
                ' A white disc hides the lines under the bubble before the outline and the number
                ' are drawn.
                Call gcirclefillcolor(XXS, YYS, ZZ + 3, "WHITE")
                Call gcircle(XXS, YYS, ZZ + 2)
                ' The number is centered by shifting left half its width in half-width character
                ' units.
                Call DrawCoText(IC(jj), 0, XXS - gblSenzu.GBL_VectSizeX * Strf_.KlenB(FIC) / 2, YYS, 1, 1, 1, 0, -1, "ＭＳ ゴシック")
            End If
        Next ii

        Call AppMain.GBLDebugTrace.ZZExit("PlotSenzuSub")
    End Function

    ''' <summary>
    ''' Must run before MPrn11_PrnInitialize, which reads this value.
    ''' </summary>
    Public Sub SetPrintStatus(ByRef intPrint As Short)
        GBLDebugTrace.ZZEnt("SetPrintStatus")

        PVTPrintStatus = intPrint
        GBLDebugTrace.ZZExit("SetPrintStatus")
    End Sub

    ''' <summary>
    ''' Returns the value held after giSetObjFileName, which MPrn11_PrnInitialize calls with this
    ''' field.
    ''' </summary>
    Public Function GetPVTTempFile() As String
        GBLDebugTrace.ZZEnt("GetPVTTempFile")


        GetPVTTempFile = PVTTempFile
        GBLDebugTrace.ZZExit("GetPVTTempFile")
    End Function

    ''' <summary>
    ''' Fills the form's data fields from DCUDATA, GBL_KEITOU and SHF. These cover flow rates,
    ''' capacities, state temperatures, humidities and enthalpies, wet bulbs, enthalpy differences
    ''' and a 28-degree humidity check. It returns the last print call's result. Any runtime error
    ''' is raised again to PrnSENZU.
    ''' </summary>
    Private Function PrnFOOTN(ByRef DCUDATA As TypAcdcu.DCUInformRec, ByRef ILP As Short, ByRef KCNT As Short, ByRef SHF As Double) As Short
        Dim STX As String
        Dim wVal As Double
        Dim wCDB1, wCDB2 As Single
        Dim wHDB1, wHDB2 As Single
        Dim tIn, tOut As Single
        Dim YRH As Single
        Dim XRH As Single
        Dim RHL As Double
        Dim ret As Short

        On Error GoTo gcp_err

        GBLDebugTrace.ZZEnt("PrnFOOTN")
        PrnFOOTN = 0
        ret = 0

        '系統記号・系統名称
        ret = GBLCoRep.ISEC_CoPrintDataField("A1", GBL_KEITOU.Kigou)
        ret = GBLCoRep.ISEC_CoPrintDataField("B1", GBL_KEITOU.Meisyou)

        '室内風量
        wVal = DCUDATA.Ventirate.Qstent
        ret = GBLCoRep.ISEC_CoPrintDataField("C1", Strf(wVal, 8, 0))
        '設計用外気量
        wVal = DCUDATA.Ventirate.OAtot
        ret = GBLCoRep.ISEC_CoPrintDataField("D1", Strf(wVal, 8, 0))

        ' The ratio is printed only for a positive room flow. For example, 1200 / 5000 = 0.24,
        ' shown with three decimals.
        If DCUDATA.Ventirate.Qstent > 0 Then
            wVal = wVal / DCUDATA.Ventirate.Qstent
            wVal = AROUND(wVal, 1000)
            ret = GBLCoRep.ISEC_CoPrintDataField("QOQS", Strf(wVal, 5, 3))      ''室内風量に対する外気量比率
        End If

        '設計風量と外気量の差（室内へ還流する風量）
        wVal = DCUDATA.Ventirate.Qs - DCUDATA.Ventirate.OAtot
        ' Design flow minus outdoor flow. For example, 6000 − 1200 prints 4800.
        ret = GBLCoRep.ISEC_CoPrintDataField("D2", Strf(wVal, 8, 0))

        wCDB1 = AROUND(DCUDATA.AirPicture.Airc(2).h, 10)
        wCDB2 = AROUND(DCUDATA.AirPicture.Airc(3).h, 10)
        wVal = AROUND(wCDB1 - wCDB2, 10)

        '冷却能力・外気冷却能力
        wVal = DCUDATA.Capacity.Ccr
        ret = GBLCoRep.ISEC_CoPrintDataField("E2", strform(wVal, 8, 0))
        wVal = DCUDATA.Capacity.Cco
        ret = GBLCoRep.ISEC_CoPrintDataField("F2", strform(wVal, 8, 0))

        wHDB1 = AROUND(DCUDATA.AirPicture.Airh(3).h, 10)
        wHDB2 = AROUND(DCUDATA.AirPicture.Airh(2).h, 10)
        wVal = AROUND(wHDB1 - wHDB2, 10)

        '加熱能力・外気加熱能力
        wVal = DCUDATA.Capacity.Chr
        ret = GBLCoRep.ISEC_CoPrintDataField("I2", strform(wVal, 8, 0))
        wVal = DCUDATA.Capacity.Cho
        ret = GBLCoRep.ISEC_CoPrintDataField("J2", strform(wVal, 8, 0))
        wVal = DCUDATA.Capacity.Gs
        ret = GBLCoRep.ISEC_CoPrintDataField("L2", Strf(wVal, 6, 1))
        wVal = 0
        ret = GBLCoRep.ISEC_CoPrintDataField("M2", Strf(wVal, 8, 0))

        '全熱及び室内発生潜熱に対する顕熱の比率
        If gblIsPacGaichoKi(GBL_KEITOU) Or (GBL_KEITOU.NaibuFlag = 0 And GBL_KEITOU.Syukei = 20103 And SHF = 1.0) Then
            ' Instead of a number, a fixed line is drawn over the SHF field in these cases. The
            ' Syukei value is the same one for which CalcACUSHF forces SHF to 1.
            ret = GBLCoRep.ISEC_CoPrintLine(2800, 14100, 3200, 14100)
        Else
            ret = GBLCoRep.ISEC_CoPrintDataField("SHF", Strf(SHF, 5, 3))
        End If

        '外気冷却装置入口
        wVal = DCUDATA.AirPicture.Airc(0).t
        ret = GBLCoRep.ISEC_CoPrintDataField("T1C", Strf(wVal, 5, 1))
        wVal = DCUDATA.AirPicture.Airc(0).X
        ret = GBLCoRep.ISEC_CoPrintDataField("X1C", Strf(wVal, 7, 4))
        wVal = DCUDATA.AirPicture.Airc(0).h
        ret = GBLCoRep.ISEC_CoPrintDataField("H1C", Strf(wVal, 7, 1))

        '顕熱コイル出口
        wVal = DCUDATA.AirPicture.Airc(1).t
        ret = GBLCoRep.ISEC_CoPrintDataField("T2C", Strf(wVal, 5, 1))
        wVal = DCUDATA.AirPicture.Airc(1).X
        ret = GBLCoRep.ISEC_CoPrintDataField("X2C", Strf(wVal, 7, 4))
        wVal = DCUDATA.AirPicture.Airc(1).h
        ret = GBLCoRep.ISEC_CoPrintDataField("H2C", Strf(wVal, 7, 1))

        '外気処理機入口
        wVal = DCUDATA.AirPicture.Airh(0).t
        ret = GBLCoRep.ISEC_CoPrintDataField("T1H", Strf(wVal, 5, 1))
        wVal = DCUDATA.AirPicture.Airh(0).X
        ret = GBLCoRep.ISEC_CoPrintDataField("X1H", Strf(wVal, 7, 4))
        wVal = DCUDATA.AirPicture.Airh(0).h
        ret = GBLCoRep.ISEC_CoPrintDataField("H1H", Strf(wVal, 7, 1))

        '顕熱コイル出口
        wVal = DCUDATA.AirPicture.Airh(1).t
        ret = GBLCoRep.ISEC_CoPrintDataField("T2H", Strf(wVal, 5, 1))
        wVal = DCUDATA.AirPicture.Airh(1).X
        ret = GBLCoRep.ISEC_CoPrintDataField("X2H", Strf(wVal, 7, 4))
        wVal = DCUDATA.AirPicture.Airh(1).h
        ret = GBLCoRep.ISEC_CoPrintDataField("H2H", Strf(wVal, 7, 1))

        '全熱交換器出口空気
        wVal = DCUDATA.AirPicture.Airc(4).t
        ret = GBLCoRep.ISEC_CoPrintDataField("T4C", Strf(wVal, 5, 1))

        '外気処理機室入口
        wVal = DCUDATA.Ventirate.dtc
        ret = GBLCoRep.ISEC_CoPrintDataField("DTC", Strf(wVal, 5, 1))
        ' Rounding both temperatures before subtracting keeps the printed difference consistent
        ' with the printed values. For example, 5.0 in and 18.3 out prints 13.3.
        tIn = AROUND(DCUDATA.AirPicture.Airh(0).t, 10)
        tOut = AROUND(DCUDATA.AirPicture.Airh(4).t, 10)
        wVal = AROUND(tOut - tIn, 10)
        ret = GBLCoRep.ISEC_CoPrintDataField("DTH", Strf(wVal, 5, 1))
        ret = GBLCoRep.ISEC_CoPrintDataField("T5H", Strf(tOut, 5, 1))

        '③顕熱コイル出口
        wVal = DCUDATA.AirPicture.Airc(2).t
        ret = GBLCoRep.ISEC_CoPrintDataField("DBC3", Strf(wVal, 5, 1))
        ret = Aircd.CalxWB(DCUDATA.AirPicture.Airc(2).t, DCUDATA.AirPicture.Airc(2).X, wVal)
        wVal = AROUND(wVal, 10)
        ret = GBLCoRep.ISEC_CoPrintDataField("WBC3", Strf(wVal, 5, 1))

        '④潜熱コイル出口
        wVal = DCUDATA.AirPicture.Airc(3).t
        ret = GBLCoRep.ISEC_CoPrintDataField("DBC4", Strf(wVal, 5, 1))
        ret = Aircd.CalxWB(DCUDATA.AirPicture.Airc(3).t, DCUDATA.AirPicture.Airc(3).X, wVal)
        wVal = AROUND(wVal, 10)
        ret = GBLCoRep.ISEC_CoPrintDataField("WBC4", Strf(wVal, 5, 1))

        '③顕熱コイル出口
        wVal = DCUDATA.AirPicture.Airh(2).t
        ret = GBLCoRep.ISEC_CoPrintDataField("DBH3", Strf(wVal, 5, 1))
        ret = Aircd.CalxWB(DCUDATA.AirPicture.Airh(2).t, DCUDATA.AirPicture.Airh(2).X, wVal)
        wVal = AROUND(wVal, 10)
        ret = GBLCoRep.ISEC_CoPrintDataField("WBH3", Strf(wVal, 5, 1))

        '④潜熱コイル出口
        wVal = DCUDATA.AirPicture.Airh(3).t
        ret = GBLCoRep.ISEC_CoPrintDataField("DBH4", Strf(wVal, 5, 1))
        ret = Aircd.CalxWB(DCUDATA.AirPicture.Airh(3).t, DCUDATA.AirPicture.Airh(3).X, wVal)
        wVal = AROUND(wVal, 10)
        ret = GBLCoRep.ISEC_CoPrintDataField("WBH4", Strf(wVal, 5, 1))

        '全熱交換器出口空気
        wVal = DCUDATA.AirPicture.Airh(4).t
        ret = GBLCoRep.ISEC_CoPrintDataField("DBH5", Strf(wVal, 5, 1))
        ret = Aircd.CalxWB(DCUDATA.AirPicture.Airh(4).t, DCUDATA.AirPicture.Airh(4).X, wVal)
        wVal = AROUND(wVal, 10)
        ret = GBLCoRep.ISEC_CoPrintDataField("WBH5", Strf(wVal, 5, 1))

        ' Finds the humidity reached by following the SHF line from state 4 up to 28 degrees, then
        ' compares the relative humidity there with 50. For example, with state 4 at 16 degrees,
        ' the temperature rise passed to CalSHF is 12.
        YRH = 28
        STX = "50%以下→OK"
        '顕熱
        Call Aircd.CalSHF(DCUDATA.AirPicture.Airc(4).t, DCUDATA.AirPicture.Airc(4).X, SHF, YRH - DCUDATA.AirPicture.Airc(4).t, XRH)

        Call Aircd.CalxRH(YRH, DCUDATA.AirPicture.Airc(4).X + XRH, RHL)
        If RHL > 50 Then
            STX = "50%超→NG"
        End If
        ret = GBLCoRep.ISEC_CoPrintDataField("RH28", STX)


        wVal = DCUDATA.AirPicture.Airc(2).t
        ret = GBLCoRep.ISEC_CoPrintDataField("DBC3A", Strf(wVal, 5, 1))
        wVal = DCUDATA.AirPicture.Airc(3).t
        ret = GBLCoRep.ISEC_CoPrintDataField("DBC4A", Strf(wVal, 5, 1))

        ' Enthalpy of state 1 minus state 3, both rounded first.
        wCDB1 = AROUND(DCUDATA.AirPicture.Airc(1).h, 10)
        wCDB2 = AROUND(DCUDATA.AirPicture.Airc(3).h, 10)
        wVal = AROUND(wCDB1 - wCDB2, 10)

        ret = GBLCoRep.ISEC_CoPrintDataField("Dhco", Strf(wVal, 5, 1))

        With DCUDATA.AirPicture.Airc(0)
            wVal = .t
            ret = GBLCoRep.ISEC_CoPrintDataField("DBC1", Strf(wVal, 5, 1))
            ret = Aircd.CalxWB(.t, .X, wVal)
            wVal = AROUND(wVal, 10)
            ret = GBLCoRep.ISEC_CoPrintDataField("WBC1", Strf(wVal, 5, 1))
        End With

        With DCUDATA.AirPicture.Airc(1)
            wVal = .t
            ret = GBLCoRep.ISEC_CoPrintDataField("DBC2", Strf(wVal, 5, 1))
            ret = Aircd.CalxWB(.t, .X, wVal)
            wVal = AROUND(wVal, 10)
            ret = GBLCoRep.ISEC_CoPrintDataField("WBC2", Strf(wVal, 5, 1))
        End With

        wVal = DCUDATA.AirPicture.Airh(2).t
        ret = GBLCoRep.ISEC_CoPrintDataField("DBH3A", Strf(wVal, 5, 1))

        ' Enthalpy of heating state 3 minus state 1, both rounded first.
        wHDB1 = AROUND(DCUDATA.AirPicture.Airh(3).h, 10)
        wHDB2 = AROUND(DCUDATA.AirPicture.Airh(1).h, 10)
        wVal = AROUND(wHDB1 - wHDB2, 10)

        ret = GBLCoRep.ISEC_CoPrintDataField("Dhho", Strf(wVal, 5, 1))

        With DCUDATA.AirPicture.Airh(0)
            wVal = .t
            ret = GBLCoRep.ISEC_CoPrintDataField("DBH1", Strf(wVal, 5, 1))
            ret = Aircd.CalxWB(.t, .X, wVal)
            wVal = AROUND(wVal, 10)
            ret = GBLCoRep.ISEC_CoPrintDataField("WBH1", Strf(wVal, 5, 1))
        End With

        With DCUDATA.AirPicture.Airh(1)
            wVal = .t
            ret = GBLCoRep.ISEC_CoPrintDataField("DBH2", Strf(wVal, 5, 1))
            ret = Aircd.CalxWB(.t, .X, wVal)
            wVal = AROUND(wVal, 10)
            ret = GBLCoRep.ISEC_CoPrintDataField("WBH2", Strf(wVal, 5, 1))
        End With

        ' Only the result of the last field write is returned, so earlier field failures are not
        ' reported.
        PrnFOOTN = ret

        GBLDebugTrace.ZZExit("PrnFOOTN " & ret)
        Exit Function

gcp_err:
        Err.Raise(Err.Number, Err.Source, Err.Description)
        Exit Function
    End Function
End Module
