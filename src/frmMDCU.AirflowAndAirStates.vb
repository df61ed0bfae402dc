' Fills the air-conditioning display grids. DispVENT shows the SHF and supply
' temperature-difference labels, warns when the coil outlet state would pass 100% RH, and writes
' one spdSoufuu row per room from RoomBuf. DispTab1 fills the air-state grid for Index 1 or 2, on
' this form or on frmMSenzu, working out RH and wet bulb from each state's temperature and
' humidity ratio. Both methods clear FrmActivateFlag while they work and set it back to 1 at the
' end. Each grid is filled between SuspendLayout and ResumeLayout.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Math

Partial Friend Class frmMDCU
    Inherits System.Windows.Forms.Form

    '処理中フラグ
    '部屋データ

    '空調機器仕様

    Private Sub DispVENT(ByRef DCUIDATA As TypAcdcu.DCUInformRec)
		'****************************************************************
		'*             換気表表示処理                                   *
		'****************************************************************
		Dim soudanryo As String
		Dim fuuryoustr As String
		Dim kaiteisaiz As Single
		Dim mtrow As Short
		Dim dth As Single
		Dim col As Short
		Dim Error_Maji As Short
		Dim kk As Short

        Dim BeforeMaxEntring As Short

        GBLDebugTrace.ZZEnt("DispVENT")
		FrmActivateFlag = 0
		lblErrMessage.Text = ""

        '*******************
        '* 空調項目を表示  *
        '*******************

        If gblAce.GBL_KEITOU.Syukei <> 20101 And DCUDATA.Capacity.KeisanKubun <> 3 Then
            lblSHF(0).Text = Strf_.Strf(SHFc, 5, 3)
            lblSAdt(0).Text = Strf_.Strf(DCUIDATA.AirPicture.Cdt, 4, 1)
            lblSAdt(2).Text = Strf_.Strf(dtcr, 4, 1)
            ' CalDBXs fills dth by reference from the coil outlet temperature SRDBc - dtcr. If the
            ' humidity drop SRXc - dxc is larger than dth, the message tells the user that too
            ' little airflow pushes the coil outlet past 100% RH.
            Dim tmp As Double = SRDBc - dtcr
            Call CalDBXs(tmp, dth)
            If SRXc - dxc > dth Then
                Error_Maji = 1
                Beep()
                soudanryo = "送風量が少なすぎるためコイル出口状態点がＲＨ１００％を超えています。"
                lblErrMessage.Text = soudanryo
            End If
        End If
        lblSHF(1).Text = Strf_.Strf(SHFh, 5, 3)
        lblSAdt(1).Text = Strf_.Strf(dthr, 4, 1)
        lblSAdt(3).Text = Strf_.Strf(dthr_dcu, 4, 1)
        '//*********************************
        '//* 冷房決定風量/換気量総計を表示 *
        '//*********************************
        BeforeMaxEntring = 1
        Call DispVentTotal()

        ' The percentage of decided airflow Qr to cooling decided airflow Qrc. A zero Qrc gives 0
        ' rather than dividing by zero, so that case is always highlighted. Example: Qr 1150 and
        ' Qrc 1000 give 115.0.
        If RoomBuf(0).ACV.Qrc = 0 Then
            kaiteisaiz = 0
        Else
            kaiteisaiz = (RoomBuf(0).ACV.Qr / RoomBuf(0).ACV.Qrc) * 100
        End If
        kaiteisaiz = Round.AROUND(kaiteisaiz, 10) '小数第一位四捨五入   02/02/22
        ' A ratio below 100 or above 120 turns the caption yellow, so 115.0 keeps the form colour
        ' and 98.0 is highlighted.
        If kaiteisaiz > 120 Or kaiteisaiz < 100 Then
            cptFuuRyouHi.BackColor = Color.FromArgb(255, 255, 0)
        Else
            cptFuuRyouHi.BackColor = Me.BackColor
        End If
        fuuryoustr = Strf_.Strf(kaiteisaiz, 5, 1)
        cptFuuRyouHi.Text = "（決定風量と冷房決定風量の比＝" & fuuryoustr & "％）" '00/12/19
        mtrow = BeforeMaxEntring

        '// データを表示
        With spdSoufuu
            .SuspendLayout()
            Dim c1 As Short
            c1 = 0
            Dim maxrowold As Integer
            Dim j As Short
            ' The grid is resized to one row per room. c1 records the resize so that
            ' RemoveVentTable runs only after layout resumes.
            If spdSoufuu_Sheet1.RowCount <> RoomNum Then
                maxrowold = spdSoufuu_Sheet1.RowCount
                c1 = 1
                spdSoufuu_Sheet1.RowCount = RoomNum
            Else
                maxrowold = spdSoufuu_Sheet1.RowCount
            End If
            ' When rooms were added, the new rows have all eleven columns locked, which the
            ' existing comment ties to stopping the beep.
            If RoomNum > maxrowold Then
                ' 2014/11/17 そのままだとBeepがなる
                For kk = maxrowold - 1 To RoomNum - 1
                    spdSoufuu_Sheet1.Cells(kk, 0).Locked = True
                    spdSoufuu_Sheet1.Cells(kk, 1).Locked = True
                    spdSoufuu_Sheet1.Cells(kk, 2).Locked = True
                    spdSoufuu_Sheet1.Cells(kk, 3).Locked = True
                    spdSoufuu_Sheet1.Cells(kk, 4).Locked = True
                    spdSoufuu_Sheet1.Cells(kk, 5).Locked = True
                    spdSoufuu_Sheet1.Cells(kk, 6).Locked = True
                    spdSoufuu_Sheet1.Cells(kk, 9).Locked = True
                    spdSoufuu_Sheet1.Cells(kk, 7).Locked = True
                    spdSoufuu_Sheet1.Cells(kk, 8).Locked = True
                    spdSoufuu_Sheet1.Cells(kk, 10).Locked = True
                Next kk
            End If

            ' RoomBuf is read from index 1, so room j goes to grid row j - 1.
            For j = 1 To RoomNum
                ' Builds one tab-separated line for the row's eleven cells: floor, symbol, airflow
                ' values, outdoor air, Qrc, dth, Qrh and Qr. The last cell is the air-change value
                ' that mcGetKankiKaisu computes from Qr and the room volume.
                fuuryoustr = RoomBuf(j).Kai & vbTab & RoomBuf(j).Kigou & vbTab & Strf_.strform(RoomBuf(j).ACV.qv, 8, 0) & vbTab & Strf_.strform(RoomBuf(j).ACV.V1, 6, 0) & vbTab & Strf_.strform(RoomBuf(j).ACV.VNum, 2, 0) & vbTab & Strf_.strform(RoomBuf(j).OAV, 6, 0) & vbTab & Strf_.strform(RoomBuf(j).ACV.Qrc, 8, 0)

                fuuryoustr = fuuryoustr & vbTab & Strf_.strform(RoomBuf(j).ACV.dth, 5, 1) & vbTab & Strf_.strform(RoomBuf(j).ACV.Qrh, 8, 0) & vbTab & Strf_.strform(RoomBuf(j).ACV.Qr, 9, 0) & vbTab & mcGetKankiKaisu(RoomBuf(j).ACV.Qr, RoomBuf(j).Youseki)

                ' Pastes the tab-separated text across the row, starting at column 0.
                setSPDClip(spdSoufuu_Sheet1, j - 1, 0, 1, 11, fuuryoustr)
                ' Column 9 holds Qr and turns red when it is below the cooling decided airflow
                ' Qrc.
                If RoomBuf(j).ACV.Qr < RoomBuf(j).ACV.Qrc Then
                    spdSoufuu_Sheet1.Cells(j - 1, 9).ForeColor = Color.FromArgb(255, 0, 0)
                Else
                    spdSoufuu_Sheet1.Cells(j - 1, 9).ForeColor = Me.ForeColor
                End If

                'General, 夏期/中間期/冬期 送風量選択 - ColorChange Add
                Select Case RoomBuf(j).mq
                    Case 1
                        col = 3
                    Case 2
                        col = 4
                    Case 3
                        col = 6
                End Select
                ' Columns 2 to 5 are reset to the form colour first, so only the chosen column is
                ' blue.
                spdSoufuu_Sheet1.Cells(j - 1, 2, j - 1, 5).ForeColor = Me.ForeColor
                spdSoufuu_Sheet1.Cells(j - 1, col - 1).ForeColor = Color.FromArgb(0, 0, 255)

                '//===> ADD...02/07/04
                If RoomBuf(j).KeisanKubun = 2 Then '換気量を入力で求める場合
                    spdSoufuu_Sheet1.Cells(j - 1, 7).Locked = True
                End If

            Next j

            '//*******************************

            .ResumeLayout()
            ' Runs only when the row count changed in this call.
            If c1 = 1 Then
                'ワーニング対応    2012/6/9
                RemoveVentTable()
            End If
        End With

        FrmActivateFlag = 1
        GBLDebugTrace.ZZExit("DispVENT")
    End Sub

    '/* Tab1 / Tab2 */
    Public Sub DispTab1(ByRef frm As Object, ByRef AirCond(,) As typAcu.AirState, ByRef AcuForm() As Short, ByRef Index As Short)
        ' kk maps display row i to air-state number no, and KName holds the row-header labels.
        ' Entries 1 to 10 are filled and index 0 is unused. The labels are circled digits built
        ' from consecutive character codes starting at ①.
        Dim kk(10) As Short
        Dim KName(10) As String
        Dim dth As Single
        Dim soudanryo As String
        Dim i, no, row As Short
        Dim flag As Boolean
        Dim dthr, XRHON, XWBON As Single
        Dim DraftON As Short
        Dim MaxRow As Short
        Dim bndLeft, bndTop, bndWidth, bndHeight As Integer
        GBLDebugTrace.ZZEnt("DispTab1")
        FrmActivateFlag = 0
        My.Forms.frmACE.MDIEnabled = False
        ' frm arrives as Object and is read late-bound. When its name matches this form it is
        ' replaced by Me; otherwise every write below goes to frmMSenzu's grids.
        If frm.Name = THIS_FORM_NAME Then frm = Me

        For i = 1 To 10
            kk(i) = i
            KName(i) = Chr(Asc("①") + i - 1) & "　"
        Next i

        ' Index 1 shows five states and repeats DispVENT's saturation check, beeping when it
        ' fails. Index 2 shows six states.
        If Index = 1 Then
            MaxRow = 5
            dthr = SRDBc - dtcr
            Call CalDBXs(dthr, dth)
            If SRXc - dxc > dth Then
                DraftON = 1
                Beep()
            End If
        Else
            MaxRow = 6
        End If

        ' For Index 2, display row 5 shows state 9, labelled ④’, and later rows shift down one
        ' state. The six rows therefore show states 1, 2, 3, 4, 9 and 5.
        If Index = 2 Then
            kk(5) = 9
            KName(9) = "④’"
            For i = 6 To 10
                kk(i) = i - 1
            Next i
        End If

        '//===> ADD...02/11/12
        Select Case Index
            Case 1
                If frm.name = THIS_FORM_NAME Then
                    spdAirCond_0.SuspendLayout()
                Else
                    frmMSenzu.spdAirCond_0.SuspendLayout()
                End If
            Case 2
                If frm.name = THIS_FORM_NAME Then
                    spdAirCond_1.SuspendLayout()
                Else
                    frmMSenzu.spdAirCond_1.SuspendLayout()
                End If
        End Select

        Select Case Index
            Case 1
                If frm.name = THIS_FORM_NAME Then
                    If spdAirCond_0_Sheet1.RowCount <> MaxRow Then
                        spdAirCond_0_Sheet1.RowCount = MaxRow
                    End If
                Else
                    If frmMSenzu.spdAirCond_0_Sheet1.RowCount <> MaxRow Then
                        frmMSenzu.spdAirCond_0_Sheet1.RowCount = MaxRow
                        ' Only frmMSenzu's grid gets its row heights reset to 17 scaled by the DPI
                        ' factor when its row count changes.
                        frmMSenzu.spdAirCond_0_Sheet1.SetMultipleRowHeights(0, CInt(MaxRow), 17 * DPIUtil.GBL_DPIFactorY)
                    End If
                End If

            Case 2
                If frm.name = THIS_FORM_NAME Then
                    If spdAirCond_1_Sheet1.RowCount <> MaxRow Then
                        spdAirCond_1_Sheet1.RowCount = MaxRow
                    End If
                Else
                    If frmMSenzu.spdAirCond_1_Sheet1.RowCount <> MaxRow Then
                        frmMSenzu.spdAirCond_1_Sheet1.RowCount = MaxRow
                        frmMSenzu.spdAirCond_1_Sheet1.SetMultipleRowHeights(0, CInt(MaxRow), 17 * DPIUtil.GBL_DPIFactorY)
                    End If
                End If
                ' This form's spdAirCond_1 copies row 0's style onto its last row, whichever form
                ' is being filled.
                spdAirCond_1_Sheet1.Rows(MaxRow - 1).StyleName = spdAirCond_1_Sheet1.Rows(0).StyleName
        End Select

        ' Every cell of both grids on this form is locked. frmMSenzu's grids are not touched here.
        For no = 0 To spdAirCond_0_Sheet1.ColumnCount - 1
            For row = 0 To spdAirCond_0_Sheet1.RowCount - 1
                spdAirCond_0_Sheet1.Cells(row, no).Locked = True
            Next row
        Next no

        For no = 0 To spdAirCond_1_Sheet1.ColumnCount - 1
            For row = 0 To spdAirCond_1_Sheet1.RowCount - 1
                spdAirCond_1_Sheet1.Cells(row, no).Locked = True
            Next row
        Next no

        For i = 1 To MaxRow
            no = kk(i)
            flag = False
            ' For Index 1, state 2 uses the planned RH at hour MaxEntalHour - 1 when soInpFlg for
            ' that hour is 0.
            If no = 2 And Index = 1 Then
                If Gbl_Mech_PlanCondMan.soInpFlg(MaxEntalHour - 1) = 0 Then
                    flag = True
                End If
            End If
            If flag Then
                XRHON = Strf_.strform(Gbl_Mech_PlanCondMan.soRH(MaxEntalHour - 1), 3, 0)
            Else
                ' In every other case, RH is computed from t and X and rounded half up with Int(x
                ' + 0.5), so 54.5 becomes 55.
                Call Aircd.CalxRH(AirCond(no, Index).t, AirCond(no, Index).X, XRHON)
                XRHON = VB.Int(XRHON + 0.5)
            End If
            ' The wet bulb is computed from the same t and X and rounded with AROUND, like the
            ' ratio in DispVENT.
            Call Aircd.CalxWB(AirCond(no, Index).t, AirCond(no, Index).X, XWBON)
            XWBON = Round.AROUND(XWBON, 10)
            ' Six cells: the TI label, dry bulb to one decimal, RH as an integer, enthalpy to one
            ' decimal, humidity ratio to four decimals, and wet bulb to one decimal.
            soudanryo = TI(no, Index) & vbTab & Trim(Strf_.Strf(AirCond(no, Index).t, 5, 1)) & vbTab & Strf_.Strf(XRHON, 3, 0) & vbTab & Strf_.Strf(AirCond(no, Index).h, 5, 1) & vbTab & Strf_.Strf(AirCond(no, Index).X, 6, 4) & vbTab & Strf_.Strf(XWBON, 5, 1)
            Select Case Index
                Case 1
                    If frm.name = THIS_FORM_NAME Then
                        ' The row header is first written as a blank and then overwritten with the
                        ' label for state no, not for display row i.
                        setSPDClipRowH(spdAirCond_0_Sheet1, i - 1, 0, 1, 1, " ")
                        setSPDClip(spdAirCond_0_Sheet1, i - 1, 0, 1, 6, soudanryo) '0はじめに行数　1は列数
                        spdAirCond_0_Sheet1.RowHeader.Cells(i - 1, 0).Text = KName(no)
                    Else
                        setSPDClipRowH(frmMSenzu.spdAirCond_0_Sheet1, i - 1, 0, 1, 1, " ")
                        setSPDClip(frmMSenzu.spdAirCond_0_Sheet1, i - 1, 0, 1, 6, soudanryo) '0はじめに行数　1は列数
                        frmMSenzu.spdAirCond_0_Sheet1.RowHeader.Cells(i - 1, 0).Text = KName(no)
                    End If

                Case 2
                    If frm.name = THIS_FORM_NAME Then
                        setSPDClipRowH(spdAirCond_1_Sheet1, i - 1, 0, 1, 1, " ")
                        setSPDClip(spdAirCond_1_Sheet1, i - 1, 0, 1, 6, soudanryo) '0はじめに行数　1は列数
                        spdAirCond_1_Sheet1.RowHeader.Cells(i - 1, 0).Text = KName(no)
                    Else
                        setSPDClipRowH(frmMSenzu.spdAirCond_1_Sheet1, i - 1, 0, 1, 1, " ")
                        setSPDClip(frmMSenzu.spdAirCond_1_Sheet1, i - 1, 0, 1, 6, soudanryo) '0はじめに行数　1は列数
                        frmMSenzu.spdAirCond_1_Sheet1.RowHeader.Cells(i - 1, 0).Text = KName(no)
                    End If
            End Select
        Next i

        ' The grid height is fitted to its rows: column-header height plus row height times
        ' MaxRow, plus 2. For example, a 20 header and five rows of 17 give 105 + 2 = 107.
        If MaxRow > 0 Then

            Select Case Index
                Case 1
                    If frm.name = THIS_FORM_NAME Then
                        bndLeft = spdAirCond_0.Left
                        bndTop = spdAirCond_0.Top
                        bndWidth = spdAirCond_0.Width
                        bndHeight = (spdAirCond_0_Sheet1.ColumnHeader.Rows(0).Height + spdAirCond_0_Sheet1.Rows(0).Height * MaxRow)
                        spdAirCond_0.SetBounds(bndLeft, bndTop, bndWidth, bndHeight + 2)
                    Else
                        bndLeft = frmMSenzu.spdAirCond_0.Left
                        bndTop = frmMSenzu.spdAirCond_0.Top
                        bndWidth = frmMSenzu.spdAirCond_0.Width
                        bndHeight = (frmMSenzu.spdAirCond_0_Sheet1.ColumnHeader.Rows(0).Height + frmMSenzu.spdAirCond_0_Sheet1.Rows(0).Height * MaxRow)
                        frmMSenzu.spdAirCond_0.SetBounds(bndLeft, bndTop, bndWidth, bndHeight + 2)
                    End If

                Case 2
                    If frm.name = THIS_FORM_NAME Then
                        bndLeft = spdAirCond_1.Left
                        bndTop = spdAirCond_1.Top
                        bndWidth = spdAirCond_1.Width
                        bndHeight = (spdAirCond_1_Sheet1.ColumnHeader.Rows(0).Height + spdAirCond_1_Sheet1.Rows(0).Height * MaxRow)
                        spdAirCond_1.SetBounds(bndLeft, bndTop, bndWidth, bndHeight + 2)
                    Else
                        bndLeft = frmMSenzu.spdAirCond_1.Left
                        bndTop = frmMSenzu.spdAirCond_1.Top
                        bndWidth = frmMSenzu.spdAirCond_1.Width
                        bndHeight = (frmMSenzu.spdAirCond_1_Sheet1.ColumnHeader.Rows(0).Height + frmMSenzu.spdAirCond_1_Sheet1.Rows(0).Height * MaxRow)
                        frmMSenzu.spdAirCond_1.SetBounds(bndLeft, bndTop, bndWidth, bndHeight + 2)
                    End If
            End Select
        End If

        '//===> ADD...02/11/12
        Select Case Index
            ' Layout is resumed on the same grid that was suspended above, only after the rows and
            ' bounds are final.
            Case 1
                If frm.name = THIS_FORM_NAME Then
                    spdAirCond_0.ResumeLayout()
                Else
                    frmMSenzu.spdAirCond_0.ResumeLayout()
                End If
            Case 2
                If frm.name = THIS_FORM_NAME Then
                    spdAirCond_1.ResumeLayout()
                Else
                    frmMSenzu.spdAirCond_1.ResumeLayout()
                End If
        End Select

        FrmActivateFlag = 1
        ' Re-enables the MDI frame that was disabled at entry.
        My.Forms.frmACE.MDIEnabled = True
        GBLDebugTrace.ZZExit("DispTab1")
    End Sub


End Class
