' Dialog that calculates ventilation air volumes for a boiler room from a list of boiler records,
' and lets the user delete records, accept or cancel. KEISAN7 copies the room record and
' calculation records into working copies (wkRoomRec, wkKEISANREC). Calc then derives per-record
' values and the room totals, and Disp, Disp1Line and DispV write them to the grid and text
' fields. Deleting a record repeats Calc and Disp. OK copies the working state back into
' RoomRec_Renamed, KEISANREC and the GBL_ globals before closing; Cancel closes without copying.
' Calc and Disp also share the DH2 and DQ1 arrays, indexed like wkKEISANREC from 1 to KIKIMAX.
Partial Friend Class frmKankiNo7
    Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナで生成されたコード "

	Public WithEvents _linKNo7_6 As System.Windows.Forms.Label
	Public WithEvents _lblKNo7_5 As System.Windows.Forms.Label
	Public WithEvents _lblKNo7_0 As System.Windows.Forms.Label
	Public WithEvents _lblKNo7_6 As System.Windows.Forms.Label
	Public WithEvents _lblKNo7_2 As System.Windows.Forms.Label
	Public WithEvents _lblKNo7_1 As System.Windows.Forms.Label
	Public WithEvents _lblKNo7_4 As System.Windows.Forms.Label
	Public WithEvents _lblKNo7_3 As System.Windows.Forms.Label
	Public WithEvents _Label2_0 As System.Windows.Forms.Label
	Public WithEvents _Label3_1 As System.Windows.Forms.Label
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents _picUNIT_6 As System.Windows.Forms.PictureBox
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents _picUNIT_5 As System.Windows.Forms.PictureBox
	Public WithEvents Picture1 As System.Windows.Forms.Panel
	Public WithEvents _optCalcKind_1 As System.Windows.Forms.RadioButton
	Public WithEvents _optCalcKind_0 As System.Windows.Forms.RadioButton
	Public WithEvents Button1 As System.Windows.Forms.Button
	Public WithEvents _optCalcKind_4 As System.Windows.Forms.RadioButton
	Public WithEvents _optCalcKind_3 As System.Windows.Forms.RadioButton
	Public WithEvents _optCalcKind_2 As System.Windows.Forms.RadioButton
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
#End Region

    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)

        Select Case m.Msg
            Case 1 ' WM_CREATE
                ' GWL_STYLE からキャプションを外す
                Dim style As UInteger = CUInt(GetWindowLongW(Handle, -16))
                ' Clearing only that bit with And Not keeps every other style flag, and doing it
                ' at creation means the window never shows a title bar.
                SetWindowLongW(Handle, -16, CInt(style And Not &HC00000UL))
        End Select

        ' Every message, including the one just handled, still goes to the base procedure, so
        ' normal window creation carries on.
        MyBase.WndProc(m)
    End Sub


    Private Sub frmKankiNo7_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize
        On Error GoTo ErrorHandler
        GBLDebugTrace.ZZStart("frmKankiNo7:Form_Resize")

        ' Resize events can fire while designer initialization is still running, before the
        ' controls that ACV_Resize lays out are ready.
        If Me.IsInitializing Then Exit Sub
        Call Resize_Renamed()

        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()
    End Sub

    Private Sub Calc()
        '室毎の計算を行う

        Dim Q1, Q2 As Integer
        Dim double_q2 As Double
        ' Q1 totals DAT11 and Q2 totals DAT12 over all active records; both are capped at 999999
        ' after each record.
        Q1 = 0
        Q2 = 0
        Dim DHWork As Integer
        Dim TmpKEI7 As Integer
        Dim Work1 As Double
        Dim DblHOSEI13 As Double
        Dim TempDiff As Single
        Dim HGHD, HGHL As Single
        Dim Ri As Short
        For Ri = 1 To KIKIMAX
            If wkKEISANREC(Ri).RecATR > 0 Then
                ' DHWork is DAT6 * DAT7 times the gap between the record's DAT10 and Ond.DAT8,
                ' rounded. It is stored in DH2 for display.
                double_q2 = wkKEISANREC(Ri).DAT6 * wkKEISANREC(Ri).DAT7 * (wkKEISANREC(Ri).DAT10 - Ond.DAT8)
                DHWork = CInt(Round.DROUND(double_q2, 1))
                TempDiff = Ond.DAT8 - Ond.DAT9
                ' If Ond.DAT8 is not above Ond.DAT9, the first term is set to zero rather than
                ' dividing by zero or a negative gap.
                If TempDiff <= 0 Then
                    DblHOSEI13 = 0.0#
                Else
                    ' Worked example: DAT4 = 1000, DHWork = 200, TempDiff = 10 gives 3.6 * 1200 /
                    ' 12 = 360.
                    Work1 = 3.6 * (wkKEISANREC(Ri).DAT4 + DHWork) / (1.2 * TempDiff)
                    If Work1 > 99999999 Then Work1 = 99999999
                    DblHOSEI13 = Work1
                End If

                '//ボイラー容量計算 (3FH)*(3FL)*(3FJ)
                Call gGetBoilerHlRho(Ond.DAT10, HGHL, HGHD)
                ' gGetBoilerHlRho fills HGHL and HGHD for the calculation kind in Ond.DAT10. The
                ' same index selects the checked optCalcKind button in Disp.
                wkKEISANREC(Ri).DAT2 = kW_to_W(wkKEISANREC(Ri).DAT8 * HGHL * HGHD / 3600.0!)

                Work1 = W_to_kW(wkKEISANREC(Ri).DAT2) * wkKEISANREC(Ri).DAT5
                double_q2 = Work1
                ' Continuing the example with double_q2 = 40: 360 + 40 = 400, and with DAT3 = 2
                ' this becomes 800. It is capped at 999999 both before and after the multiply.
                TmpKEI7 = CInt(Round.DROUND(DblHOSEI13 + double_q2, 1))
                If TmpKEI7 > 999999 Then TmpKEI7 = 999999
                TmpKEI7 = TmpKEI7 * wkKEISANREC(Ri).DAT3
                If TmpKEI7 > 999999 Then TmpKEI7 = 999999
                wkKEISANREC(Ri).DAT11 = TmpKEI7
                DH2(Ri) = DHWork
                DQ1(Ri) = CInt(wkKEISANREC(Ri).DAT11)
                If double_q2 > 999999 Then double_q2 = 999999
                ' DAT12 removes the DAT5 part again, all DAT3 times: 800 - 40 * 2 = 720. A
                ' negative result is stored as 999999, not as 0.
                wkKEISANREC(Ri).DAT12 = CInt(Round.DROUND(DQ1(Ri) - double_q2 * wkKEISANREC(Ri).DAT3, 1))
                If wkKEISANREC(Ri).DAT11 > 999999 Then wkKEISANREC(Ri).DAT11 = 999999
                If wkKEISANREC(Ri).DAT12 > 999999 Then wkKEISANREC(Ri).DAT12 = 999999
                If wkKEISANREC(Ri).DAT12 < 0 Then wkKEISANREC(Ri).DAT12 = 999999
                Q1 = Q1 + wkKEISANREC(Ri).DAT11
                Q2 = Q2 + wkKEISANREC(Ri).DAT12
            End If
            If Q1 > 999999 Then Q1 = 999999
            If Q2 > 999999 Then Q2 = 999999
        Next Ri

        ' Syubetu 1 or 3 uses the EX pair, taken from Q2. Syubetu 2 or 3 skips one of the two
        ' blocks, so that pair keeps its loaded values.
        If wkRoomRec.VRM.Syubetu = 1 Or wkRoomRec.VRM.Syubetu = 3 Then
            ' The decided value is only recomputed when it is zero or the computed total has
            ' changed. A user-entered decided value therefore survives a recalculation that gives
            ' the same total.
            If wkRoomRec.VRM.EXKettei = 0 Or wkRoomRec.VRM.EXKeisan <> Q2 Then
                wkRoomRec.VRM.EXKeisan = Q2
                wkRoomRec.VRM.EXKettei = RoundExtention(wkRoomRec.VRM.EXKeisan, 3)
            End If
            If wkRoomRec.VRM.EXKettei > 999999 Then
                wkRoomRec.VRM.EXKettei = 999999
            End If
        End If

        ' Syubetu 1 or 2 uses the SA pair, which follows the same rules but is taken from Q1.
        If wkRoomRec.VRM.Syubetu = 1 Or wkRoomRec.VRM.Syubetu = 2 Then
            If wkRoomRec.VRM.SAKettei = 0 Or wkRoomRec.VRM.SAKeisan <> Q1 Then
                wkRoomRec.VRM.SAKeisan = Q1
                wkRoomRec.VRM.SAKettei = RoundExtention(wkRoomRec.VRM.SAKeisan, 3)
            End If
            If wkRoomRec.VRM.SAKettei > 999999 Then wkRoomRec.VRM.SAKettei = 999999
        End If
    End Sub


    Private Sub Disp()
        ' スプレッド（複数行）表示
        Dim Ri As Integer
        ' SPREAD 行単位書き込み
        spdTable.SuspendLayout()
        For Ri = 1 To KIKIMAX
            Disp1Line(Ri)
        Next
        spdTable.ResumeLayout()

        ' The two temperature fields show Ond.DAT8 and Ond.DAT9, the values Calc subtracts to get
        ' TempDiff.
        txtt(0).Text = Strf_.strform(Ond.DAT8, 5, 1)
        txtt(1).Text = Strf_.strform(Ond.DAT9, 5, 1)

        optCalcKind(Ond.DAT10).Checked = True

        ' 全体ノチェックした風量
        Call DispV()

        ' 再計算
        Call spdTable_Sheet1.RecalculateAll()
    End Sub

    '全体ノチェックした風量
    Private Sub DispV()
        If wkRoomRec.VRM.Syubetu = 1 Or wkRoomRec.VRM.Syubetu = 3 Then
            lblV(0).Text = Strf_.strform(wkRoomRec.VRM.EXKeisan, 6, 0)
            txtV(0).Text = Strf_.strform(wkRoomRec.VRM.EXKettei, 6, 0)
        End If
        If wkRoomRec.VRM.Syubetu = 1 Or wkRoomRec.VRM.Syubetu = 2 Then
            lblV(1).Text = Strf_.strform(wkRoomRec.VRM.SAKeisan, 6, 0)
            txtV(1).Text = Strf_.strform(wkRoomRec.VRM.SAKettei, 6, 0)
        End If
    End Sub

    Private Sub Disp1Line(ByRef Row As Integer)
        Dim Ri As Short
        Dim dw1, dw2 As Double
        Dim strBuf As String = ""
        ' DAT4 and DH2 are kept in W and converted to kW only for display, with three decimals.
        If wkKEISANREC(Row).RecATR > 0 Then
            dw1 = W_to_kW(wkKEISANREC(Row).DAT4)
            dw2 = W_to_kW(DH2(Row))
            ' １行単位書き込み
            strBuf &= strform(dw1, 8, 3) & ControlChars.Tab & strform(wkKEISANREC(Row).DAT6, 6, 1) & ControlChars.Tab & strform(wkKEISANREC(Row).DAT7, 5, 2) & ControlChars.Tab & strform(wkKEISANREC(Row).DAT10, 5, 1) & ControlChars.Tab & strform(dw2, 12, 3) & ControlChars.Tab
            strBuf &= strform(wkKEISANREC(Row).DAT8, 6, 1) & ControlChars.Tab
            dw1 = W_to_kW(wkKEISANREC(Row).DAT2)
            ' DAT3 is appended unformatted. The last column shows DQ1, which is the capped DAT11.
            strBuf &= strform(dw1, 10, 3) & ControlChars.Tab & strform(wkKEISANREC(Row).DAT5, 5, 3) & ControlChars.Tab & wkKEISANREC(Row).DAT3 & ControlChars.Tab & strform(DQ1(Row), 8, 0)
        Else
            ' An inactive record still gets ColumnCount - 1 tabs, so its row is blanked across the
            ' same columns a filled row would use.
            For Ri = 1 To spdTable_Sheet1.ColumnCount - 1
                strBuf &= ControlChars.Tab
            Next
        End If
        spdTable.SuspendLayout()
        ' Records are numbered from 1 but grid rows from 0, hence Row - 1; writing starts at
        ' column 1.
        Call setSPDClip(spdTable_Sheet1, Row - 1, 1, 1, spdTable_Sheet1.ColumnCount - 1, strBuf)
        spdTable.ResumeLayout()
    End Sub


    '---------------------------------------------------------------------
    '   機能        :再表示処理を行う
    '   返り値      :なし
    '   備考        :エントリポイント
    '               :外部からのときは、オブジェクトをつけてください。
    '---------------------------------------------------------------------
    Public Sub Resize_Renamed()
        Dim obj As System.Object
        If Me.IsInitializing Then Exit Sub

        obj = Me
        Call ACV_Resize(obj)
    End Sub

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        On Error GoTo ErrorHandler
        Dim i As Short
        GBLDebugTrace.ZZStart("frmKankiNo7:cmdOK_Click")
        System.Windows.Forms.Application.DoEvents()

        '決定風量チェック
        If (wkRoomRec.VRM.SAKettei = 0 Or wkRoomRec.VRM.EXKettei = 0) And wkRoomRec.VRM.Syubetu = 1 Or wkRoomRec.VRM.SAKettei = 0 And wkRoomRec.VRM.Syubetu = 2 Or wkRoomRec.VRM.EXKettei = 0 And wkRoomRec.VRM.Syubetu = 3 Then
            MsgBox("決定風量が【ゼロ】のため終了出来ません", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "換気量計算")
        Else
            ' The working copies go back to RoomRec_Renamed and KEISANREC first, so the globals
            ' below receive the edited data.
            Call TURNR(wkRoomRec, RoomRec_Renamed)
            Call TURNKHO(wkKEISANREC, KEISANREC, Ond, rs)

            GBL_EditVentRoom = RoomRec_Renamed.Clone
            ' KIKIMAX + 1 entries are copied, one past the last record index that Calc and Disp
            ' use.
            For i = 1 To KIKIMAX + 1
                GBL_CLREC(i) = KEISANREC(i)
            Next i
            GBL_CLNUM = rs
            ' EndChildForm is told the result is accepted before the form closes; Cancel passes
            ' False instead.
            frmKInpRoom.EndChildForm(True)
            Me.Close()
        End If
        Exit Sub

ErrorHandler:
        GBLDebugTrace.TraceBack()
    End Sub

    Private Sub cmdCANCEL_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCANCEL.Click

        GBLDebugTrace.ZZStart("frmKankiNo7:cmdCANCEL_Click")
        frmKInpRoom.EndChildForm(False)
        Me.Close()

    End Sub

    Private Sub cmdDELETE_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDelete.Click
        On Error GoTo ErrorHandler
        GBLDebugTrace.ZZStart("frmKankiNo7:cmdDELETE_Click")

        Dim ANS As Short
        Dim PT As Short

        ' The form stays disabled while the confirmation box and the recalculation run, and is
        ' enabled again on both the normal and the error path.
        Me.Enabled = False

        ' The 0-based active grid row becomes the 1-based record number, so any row past KIKIMAX
        ' is ignored.
        PT = spdTable_Sheet1.ActiveRowIndex + 1

        If PT <= KIKIMAX Then
            ANS = MsgBox("No." & PT & " のボイラーを削除します。よろしいですか？", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, "換気量計算［ボイラー室］")
            ' 1 is the OK result, so nothing is deleted when the user cancels.
            If ANS = 1 Then
                Call KIKIDEL(PT, wkKEISANREC, KIKISU, KIKIMAX)
                ' Deleting changes the room totals, so Calc must run before Disp shows the rows
                ' and the decided volumes.
                Call Calc()      '再計算
                Call Disp()        '再表示
            End If
        End If

        Me.Enabled = True

        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()
        Me.Enabled = True

    End Sub

    Private Sub KEISAN7()
        Call SETDATR(RoomRec_Renamed, wkRoomRec)                 'DB>TEMP
        ' The working records are cleared before SetDataKeh fills them, so no slot keeps data from
        ' a previous load.
        Call Init_VCL_DATA(wkKEISANREC, KIKIMAX)
        Call SetDataKeh(KEISANREC, wkKEISANREC, Ond, rs, KIKISU)

        Call Calc()
        Call Disp()
        ' Focus goes to the first grid row at column 1, the first column that Disp1Line writes.
        spdTable_Sheet1.SetActiveCell(0, 1)
    End Sub

End Class
