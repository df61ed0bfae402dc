' Fills the room form's zone grid spdMZone and the labels around it from per-zone arrays, and
' reshows the form after ExitACP is called with a condition code. Editzone_Disp3 picks a direction
' list and a setting list from a_itype and the system code, then fills the summary labels and sets
' column visibility. It then writes one tab-delimited row per displayed zone, an optional
' outdoor-air row, shaded rows for the remaining zones and a total row, and locks cells by
' calculation type and unit kind. On condition 1, ExitACP reloads ACP or ACPM data and calls
' Editzone_Disp3 again before refreshing the matching detail grid.
Option Strict Off
Option Explicit On

Imports System.Math
Imports ACE_R3.AceMInpRoom
Partial Friend Class frmMInpRoom
	Inherits System.Windows.Forms.Form
	
	'ＩＤ:inpro
	
#Region "Windows フォーム デザイナーで生成されたコード "
#End Region
	
	' - PAC対応
	
#Region "定数定義"

#End Region
#Region "ワーク変数定義"

    ' - PAC対応
#End Region

    ''' <summary>
    ''' Grid rows are packed, so grid row rowNo-1 is not the zone number. Zone columns in the row
    ''' text are: 0 label, 1 area, 2 grp3dt(2), 3-8 qm(1..6), 9 setting, 10 unit count, 11 SKATA.
    ''' FrmActivateFlag stays 0 from the start of the refresh and is set to 1 only at the end.
    ''' </summary>
    Private Sub Editzone_Disp3(ByRef a_itype As Short, ByRef ifg As Short, ByRef Zone() As typAcz.ZoneInfRec, ByRef qm(,) As Integer, ByRef grp1dt() As Single, ByRef grp2dt() As Single, ByRef grp3dt(,) As Single, ByRef grp4dt(,) As Short, ByRef SKATA() As String)
        Dim strSetti As String
        Dim strHoui, strRow As String
        Dim sumDaisu, kataNo, itemNo, rowNo As Short
        Dim sumNum As Integer
        Dim sumArea As Single
        Dim setCnt, colNo, zoneNo, qmNo, zoneCnt, kyukiFlg, spdWidth, calcType As Short
        Dim startNo As Object

        AppMain.GBLDebugTrace.ZZEnt("Editzone_Disp3")

        FrmActivateFlag = 0
        strHoui = gblAce.GBL_HouiKigou

        ' For types 1 and 2, the label is built from strHoui with its first two characters cut off
        ' (Mid from character 3) and a four-character unit label put in front. Types 3 and 4 keep
        ' strHoui unchanged.
        Select Case a_itype
            Case 1, 2
                strSetti = "床置,天井,ﾛｰﾎﾞｲ,ｶｾｯﾄ"
                If a_itype = 1 Then
                    strHoui = "FCU " & Mid(strHoui, 3)
                ElseIf a_itype = 2 Then
                    If gblAce.GBL_KEITOU.Syukei = 20103 Then
                        strHoui = "FCU " & Mid(strHoui, 3)
                    ElseIf TypAcdcu.gblIsDCU Then
                        strHoui = "DCU " & Mid(strHoui, 3)
                    Else
                        strHoui = "ACU " & Mid(strHoui, 3)
                    End If
                End If
            Case 3
                ' Only the last two digits of the system code choose the list here: for example
                ' 30205 Mod 100 = 5 gives the PVT_SETCHI_MULTI_INSIDE list, and any other value
                ' gives the same two-item list as 4.
                kataNo = gblAce.GBL_KEITOU.Syukei Mod 100
                If kataNo = 4 Then
                    strSetti = "直吹,ﾀﾞｸﾄ"
                ElseIf kataNo = 5 Then
                    strSetti = PVT_SETCHI_MULTI_INSIDE
                Else
                    strSetti = "直吹,ﾀﾞｸﾄ"
                End If
            Case 4
        End Select

        _lblNIN_0.Text = Strf_.Strf(grp1dt(5), 6, 0)
        _lblNIN_1.Text = _lblNIN_0.Text
        ' Int(x + 0.5) rounds half up, so 1234.6 shows as 1235. Any value that rounds to 999999 or
        ' more would not fit the six-digit field and shows asterisks instead.
        If Int(grp1dt(6) + 0.5) < 999999 Then
            _lblHituGaiki_0.Text = Strf_.Strf(Int(grp1dt(6) + 0.5), 6, 0)
            _lblHituGaiki_1.Text = _lblHituGaiki_0.Text
        Else
            _lblHituGaiki_0.Text = "******"
            _lblHituGaiki_1.Text = _lblHituGaiki_0.Text
        End If

        If PVT_Itype = 3 Then
            _lblInpRoom_6.Text = "空調機外気量"
            ' The summer and winter efficiency text is shown only for type 3, when neither PAC
            ' flag is set and at least one of the two efficiencies is positive; otherwise both
            ' labels are blanked.
            If Not typAck.gblIsPacGaichoKi(gblAce.GBL_KEITOU) And Not PVT_IsMPacGUnitK And (ROOMDATA.ACN.ZenkoritsuS > 0 Or ROOMDATA.ACN.ZenkoritsuW > 0) Then
                lblZenKoritsu1.Text = "(夏 η=" & Strf_.Strf(ROOMDATA.ACN.ZenkoritsuS, 5, 1).PadLeft(5) & "%, 冬 η=" & Strf_.Strf(ROOMDATA.ACN.ZenkoritsuW, 5, 1).PadLeft(5) & "%)"
            Else
                lblZenKoritsu1.Text = ""
            End If
        Else
            _lblInpRoom_6.Text = "必要外気量"
            lblZenKoritsu1.Text = ""
        End If
        _lblInpRoom_21.Text = _lblInpRoom_6.Text
        lblZenKoritsu2.Text = lblZenKoritsu1.Text

        ' The winter rows 7 and 8 are hidden for types 1, 2 and 5. For other types, row 7 shows
        ' the winter fan airflow when FUUW is nonzero, with row 8 showing the efficiency. When
        ' FUUW is zero, row 7 shows the infiltration airflow and row 8 stays hidden.
        Select Case PVT_Itype
            Case 1, 2, 5
                _lblInpFuyu_7.Visible = False
                _lblFuyu_7.Visible = False
                picUNIT(7).Visible = False
                _lblInpFuyu_8.Visible = False
                _lblFuyu_8.Visible = False
                picUNIT(8).Visible = False
            Case Else
                _lblInpFuyu_7.Visible = True
                _lblFuyu_7.Visible = True
                picUNIT(7).Visible = True
                If ROOMDATA.ACN.FUUW <> 0 Then
                    _lblInpFuyu_8.Visible = True
                    _lblFuyu_8.Visible = True
                    picUNIT(8).Visible = True
                    _lblInpFuyu_7.Text = "冬期換気扇風量"
                    _lblFuyu_7.Text = Strf_.Strf(Int(ROOMDATA.ACN.FUUW), 6, 0)
                    _lblInpFuyu_8.Text = "全熱交換効率"
                    _lblFuyu_8.Text = Strf_.Strf(Int(ROOMDATA.ACN.KOUW), 6, 0)
                Else
                    _lblInpFuyu_8.Visible = False
                    _lblFuyu_8.Visible = False
                    picUNIT(8).Visible = False
                    _lblInpFuyu_7.Text = "冬期すきま風量"
                    _lblFuyu_7.Text = Strf_.Strf(Int(ROOMDATA.ACN.SUKIFUUW), 6, 0)
                End If
        End Select

        lblKyuki(0).Text = Strf_.Strf(Int(grp1dt(7) + 0.5), 6, 0)
        lblKyuki(1).Text = lblKyuki(0).Text
        ' Column 2 is shown only for Syubetu 1 or 2 with a positive grp1dt(7). The grid width is
        ' the sum of the header widths of the visible columns plus 2. For example, 12 columns of
        ' 60 give 722, or 662 when column 2 is skipped. zoneNo is reused as the column index in
        ' these loops.
        If (ROOMDATA.VRM.Syubetu = 1 Or ROOMDATA.VRM.Syubetu = 2) And grp1dt(7) > 0 Then
            lblKyuki(0).Visible = True
            lblInpRoom(7).Visible = True
            picUNIT(4).Visible = True
            picUNIT(0).Visible = True
            spdMZone_Sheet1.SetColumnVisible(2, True)
            fraKanki.Visible = True
            spdWidth = 0
            For zoneNo = 0 To spdMZone_Sheet1.ColumnCount - 1
                spdWidth = spdWidth + spdMZone_Sheet1.ColumnHeader.Columns(zoneNo).Width
            Next
            spdWidth = spdWidth + 2
            spdMZone.SetBounds(spdMZone.Left, spdMZone.Top, spdWidth, spdMZone.Height)
        Else
            lblKyuki(0).Visible = False
            lblInpRoom(7).Visible = False
            picUNIT(4).Visible = False
            picUNIT(0).Visible = False
            spdMZone_Sheet1.SetColumnVisible(2, False)
            fraKanki.Visible = False
            spdWidth = 0
            For zoneNo = 0 To spdMZone_Sheet1.ColumnCount - 1
                If zoneNo <> 2 Then
                    spdWidth = spdWidth + spdMZone_Sheet1.ColumnHeader.Columns(zoneNo).Width
                End If
            Next
            spdWidth = spdWidth + 2
            spdMZone.SetBounds(spdMZone.Left, spdMZone.Top, spdWidth, spdMZone.Height)
        End If

        Select Case a_itype
            Case 1, 2
                kyukiFlg = 0
                For zoneNo = a_itype To 5
                    If grp4dt(9, zoneNo) = 2 Then
                        kyukiFlg = 1
                        Exit For
                    End If
                Next
                ' A combo is selected only when an item's text, read as a Single, exactly equals
                ' the stored value. With no match the earlier selection is kept.
                For itemNo = 0 To cboSuion(0).Items.Count - 1
                    If CSng(cboSuion(0).Items(itemNo).ToString()) = grp2dt(1) Then
                        cboSuion(0).SelectedIndex = itemNo
                        Exit For
                    End If
                Next
                For itemNo = 0 To cboSuion(1).Items.Count - 1
                    If CSng(cboSuion(1).Items(itemNo).ToString()) = grp2dt(2) Then
                        cboSuion(1).SelectedIndex = itemNo
                        Exit For
                    End If
                Next
                txtInp(0).Text = Strf_.strform(grp2dt(3), 4, 2)
                txtInp(1).Text = Strf_.strform(grp2dt(4), 4, 2)
            Case 3
        End Select

        ' Layout is held from here until ResumeLayout after the total row is written.
        spdMZone.SuspendLayout()
        Select Case a_itype
            Case 1, 3
                ' Column 10 is unlocked first for the rows each type may edit. The per-row code
                ' below and the rules after the loop can lock these cells again, because later
                ' settings win.
                spdMZone_Sheet1.Cells(0, 10, PVT_GRows - 1, 10).Locked = False
            Case 2
                spdMZone_Sheet1.Cells(1, 10, 4, 10).Locked = False
                If gblAce.GBL_KEITOU.Syukei = 20103 Then
                    spdMZone_Sheet1.Cells(0, 10).Locked = False
                Else
                    spdMZone_Sheet1.Cells(0, 10).Locked = True
                End If
            Case 4
                spdMZone_Sheet1.Cells(0, 9, 4, 10).Locked = True
        End Select

        sumNum = 0
        sumDaisu = 0
        sumArea = 0
        rowNo = 0
        zoneCnt = 0
        setCnt = 0
        For zoneNo = 1 To 5
            ' A zone gets a row only when grp4dt(1, zone) is not -1 and its UseNo is at least 90,
            ' or it is zone 1. Zones shown with UseNo 1 to 16 are added later as shaded rows. For
            ' example, if zones 1 and 3 qualify, they fill rows 0 and 1.
            If grp4dt(1, zoneNo) <> -1 And (Zone(zoneNo).UseNo >= 90 Or zoneNo = 1) Then
                rowNo = rowNo + 1
                If a_itype = 4 Then
                    If grp4dt(1, zoneNo) = 0 Then
                        strRow = "内部"
                    Else
                        strRow = "ACT "
                    End If
                Else
                    ' grp4dt(1, zone) is zero-based, while MidDelim takes a one-based item number,
                    ' hence the +1.
                    strRow = Strf_.MidDelim(strHoui, grp4dt(1, zoneNo) + 1)
                End If
                zoneCnt = zoneCnt + 1
                strRow = strRow & vbTab & Strf_.strform(grp3dt(1, zoneNo), 6, 1)
                strRow = strRow & vbTab & LTrim(CStr(grp3dt(2, zoneNo)))
                sumArea = sumArea + grp3dt(1, zoneNo)
                sumNum = sumNum + grp3dt(2, zoneNo)
                For qmNo = 1 To 6
                    strRow = strRow & vbTab & LTrim(CStr(qm(qmNo, zoneNo)))
                Next
                ' And binds tighter than Or, so the test reads as (type 2 with zoneNo from startNo
                ' to 5) Or (type 1 or 3). For type 2, zone 1 qualifies only under system code
                ' 20103. A type-2 zone that fails the test gets no columns past the qm values and
                ' no lock change.
                startNo = IIf(gblAce.GBL_KEITOU.Syukei = 20103, 1, 2)
                If a_itype = 2 And (zoneNo >= startNo And zoneNo <= 5) Or ((a_itype = 1 Or a_itype = 3) And zoneNo <= 5) Then
                    ' A zone gets unit settings when qm(5) or qm(6) is nonzero, or, outside the
                    ' PAC cases, when its area share of grp1dt(6) rounds to a nonzero value at one
                    ' decimal. For example, 500 × 40 / 200 = 100. Zones without unit settings show
                    ' placeholders, and their count cell is locked.
                    If qm(5, zoneNo) <> 0 Or qm(6, zoneNo) <> 0 Or Not (typAck.gblIsPacGaichoKi(gblAce.GBL_KEITOU) Or PVT_IsMPacGUnitK) And Round.AROUND(grp1dt(6) * grp3dt(1, zoneNo) / Area, 1) <> 0 Then
                        strRow = strRow & vbTab & Strf_.MidDelim(strSetti, grp4dt(2, zoneNo))
                        strRow = strRow & vbTab & LTrim(CStr(grp4dt(3, zoneNo)))
                        strRow = strRow & vbTab & SKATA(zoneNo)
                        sumDaisu = sumDaisu + grp4dt(3, zoneNo)
                        setCnt = setCnt + 1
                    Else
                        strRow = strRow & vbTab & "----" & vbTab & "--" & vbTab & "-----"
                        spdMZone_Sheet1.Cells(rowNo - 1, 10).Locked = True
                    End If
                ElseIf a_itype = 4 Then
                    strRow = strRow & vbTab & "----" & vbTab & "--" & vbTab & "-----"
                    spdMZone_Sheet1.Cells(rowNo - 1, 10).Locked = True
                End If
                AppUtilForDotNet.setSPDClip(spdMZone_Sheet1, rowNo - 1, 0, 1, 12, strRow)
                ' Colors and unlocking are applied only from the second row on, so row 0 keeps the
                ' look and locks set elsewhere. Type 4 unlocks columns 1-8 and the other types
                ' unlock 1-9.
                If rowNo >= 2 Then
                    spdMZone_Sheet1.Cells(rowNo - 1, 0, rowNo - 1, 11).BackColor = System.Drawing.SystemColors.Window
                    spdMZone_Sheet1.Cells(rowNo - 1, 0, rowNo - 1, 11).ForeColor = System.Drawing.SystemColors.ControlText
                    If a_itype = 4 Then
                        spdMZone_Sheet1.Cells(rowNo - 1, 1, rowNo - 1, 8).Locked = False
                    Else
                        spdMZone_Sheet1.Cells(rowNo - 1, 1, rowNo - 1, 9).Locked = False
                    End If
                End If
                ' Column 9 stays editable only in the first row for type 2, and for type 4. Type 4
                ' already locked columns 9-10 above.
                If Not (a_itype = 2 And rowNo = 1) And Not (a_itype = 4) Then
                    spdMZone_Sheet1.Cells(rowNo - 1, 9).Locked = True
                End If
            End If
        Next

        ' - PAC対応
        If PVT_IsMPacGUnitR Then
            zoneNo = 6
            strRow = "外気"
            strRow &= vbTab
            strRow &= vbTab
            For qmNo = 1 To 4
                strRow = strRow & vbTab & LTrim(CStr(0))
            Next
            strRow = strRow & vbTab & LTrim(CStr(0)) & vbTab & LTrim(CStr(0))
            spdMZone_Sheet1.Cells(5, 0, 5, 11).Locked = True
            If qmgForGUR(1) <> 0 Or qmgForGUR(2) <> 0 Or qmgForGUR(3) <> 0 Or qmgForGUR(4) <> 0 Or qmgForGUR(5) <> 0 Then
                strRow = strRow & vbTab & Strf_.MidDelim(strSetti, grp4dt(2, zoneNo))
                strRow = strRow & vbTab & LTrim(CStr(grp4dt(3, zoneNo)))
                strRow = strRow & vbTab & SKATA(zoneNo)
                sumDaisu = sumDaisu + grp4dt(3, zoneNo)
                setCnt = setCnt + 1
                spdMZone_Sheet1.Cells(5, 10).Locked = False
            Else
                strRow = strRow & vbTab & "----" & vbTab & "--" & vbTab & "-----"
                spdMZone_Sheet1.Cells(5, 10).Locked = True
            End If
            AppUtilForDotNet.setSPDClip(spdMZone_Sheet1, 5, 0, 1, 12, strRow)
            spdMZone_Sheet1.Cells(5, 0, 5, 11).BackColor = System.Drawing.SystemColors.Window
            spdMZone_Sheet1.Cells(5, 0, 5, 11).ForeColor = System.Drawing.SystemColors.ControlText
        End If

        ' Zones 2-5 with UseNo 1 to 16 cannot also meet the UseNo ≥ 90 test above, so no zone gets
        ' two rows. Each of these rows holds only its label, is shaded and locked, and has column
        ' 9 replaced by a plain edit cell type.
        If a_itype <> 4 Then
            For zoneNo = 2 To 5
                If grp4dt(1, zoneNo) <> -1 And (Zone(zoneNo).UseNo >= 1 And Zone(zoneNo).UseNo <= 16) Then
                    rowNo = rowNo + 1
                    strRow = Strf_.MidDelim(strHoui, grp4dt(1, zoneNo) + 1)
                    For colNo = 2 To 12
                        strRow &= vbTab
                    Next
                    AppUtilForDotNet.setSPDClip(spdMZone_Sheet1, rowNo - 1, 0, 1, 12, strRow)
                    spdMZone_Sheet1.Cells(rowNo - 1, 0, rowNo - 1, 11).BackColor = System.Drawing.Color.FromArgb(200, 255, 255)
                    spdMZone_Sheet1.Cells(rowNo - 1, 0, rowNo - 1, 11).ForeColor = System.Drawing.Color.FromArgb(0, 0, 255)
                    spdMZone_Sheet1.Cells(rowNo - 1, 0, rowNo - 1, 11).Locked = True
                    spdMZone_Sheet1.Cells(rowNo - 1, 9).CellType = New FarPoint.Win.Spread.CellType.EditBaseCellType()
                End If
            Next
        End If

        ' Any rows left unused below row 5 are cleared and locked. For example, rowNo 3 clears the
        ' 2 rows 3 and 4 across 12 columns.
        If rowNo < 5 Then
            spdMZone_Sheet1.ClearRange(rowNo, 0, 5 - rowNo, 12, True)
            spdMZone_Sheet1.Cells(rowNo, 0, 4, 11).Locked = True
        End If

        ' Column 6 of qm holds the totals written in the total row. The unit count total includes
        ' only rows that got unit settings.
        strRow = "合計"
        strRow = strRow & vbTab & Strf_.strform(sumArea, 6, 1)
        strRow = strRow & vbTab & Strf_.strform(sumNum, 6, 0)
        For qmNo = 1 To 6
            strRow = strRow & vbTab & Strf_.strform(qm(qmNo, 6), 6, 0)
        Next
        strRow = strRow & vbTab & "-----"
        If a_itype <> 4 Then
            strRow = strRow & vbTab & CStr(sumDaisu)
        Else
            strRow = strRow & vbTab & "-----"
        End If
        strRow = strRow & vbTab & "-----"
        If a_itype = 2 Then
            strRow = strRow & vbTab & "----" & vbTab & "--" & vbTab & "-----"
        End If
        AppUtilForDotNet.setSPDClip(spdMZone_Sheet1, PVT_GRows, 0, 1, 12, strRow)
        spdMZone.ResumeLayout()

        ' The settings button is usable only if at least one row got unit settings, including the
        ' outdoor-air row.
        If setCnt = 0 Then
            cmdSetti.Enabled = False
        Else
            cmdSetti.Enabled = True
        End If

        ' With a single zone in type 2, outside system code 20103, the third tab is hidden when
        ' three tabs exist, and the settings button is hidden.
        If zoneCnt = 1 And a_itype = 2 And Not (gblAce.GBL_KEITOU.Syukei = 20103) Then
            If TabMinp.TabPages.Count = 3 Then
                _tabPageManager.ChangeTabPageVisible(2, False)
            End If
            cmdSetti.Visible = False
        End If

        ' These locks run after all the row-level unlocking, so calculation types 2 and 5 (or code
        ' 30202) always lock qm column 8, and types 3 and 6 always lock columns 3-7, for rows 0-4.
        calcType = ROOMDATA.ACN.Calc
        If calcType = 2 Or calcType = 5 Or gblAce.GBL_KEITOU.Syukei = 30202 Then
            spdMZone_Sheet1.Cells(0, 8, 4, 8).Locked = True
        ElseIf calcType = 3 Or calcType = 6 Then
            spdMZone_Sheet1.Cells(0, 3, 4, 7).Locked = True
        End If

        ' In the DCU and SDU cases, the label, area, count and qm columns are locked for rows 0-4,
        ' and the unit count is locked for rows 1-4. Only row 0's count can be left editable.
        If a_itype = 2 And TypAcdcu.gblIsDCU Then
            spdMZone_Sheet1.Cells(0, 1, 4, 1).Locked = True
            spdMZone_Sheet1.Cells(0, 2, 4, 2).Locked = True
            spdMZone_Sheet1.Cells(0, 3, 4, 8).Locked = True
            If TabMinp.TabPages.Count = 3 Then
                _tabPageManager.ChangeTabPageVisible(2, False)
            End If
            spdMZone_Sheet1.Cells(1, 10, 4, 10).Locked = True
        End If

        If (a_itype = 1 Or a_itype = 2) And TypAcsdu.gblIsSDU Then
            spdMZone_Sheet1.Cells(0, 1, 4, 1).Locked = True
            spdMZone_Sheet1.Cells(0, 2, 4, 2).Locked = True
            spdMZone_Sheet1.Cells(0, 3, 4, 8).Locked = True
            spdMZone_Sheet1.Cells(1, 10, 4, 10).Locked = True
        End If

        If TypAcsdu.gblIsSDU Then
            ' This parses as (type 1 with SDU calculation off or a DiscrimNo mismatch) Or type 2.
            ' Unlike the checks above, it hides tab 2 without first checking the tab count.
            If a_itype = 1 And (Not PVT_ISSDUSantei Or Not (ROOMDATA.ACN.DiscrimNo = gblAce.GBL_KEITOU.DiscrimNo)) Or a_itype = 2 Then
                _tabPageManager.ChangeTabPageVisible(2, False)
            End If
        End If

        FrmActivateFlag = 1
        AppMain.GBLDebugTrace.ZZExit("Editzone_Disp3")
    End Sub

    ''' <summary>
    ''' Cond 0 only reshows the form and Cond 1 also reloads and redraws it. Any other value just
    ''' records -1 in PVT_LastCond and leaves the form hidden. A code with last two digits above 4,
    ''' for example 30205, selects the ACPM data and grid, and the others select ACP.
    ''' </summary>
    Public Sub ExitACP(ByRef ACPNum As Short, ByRef Cond As Short)
        Dim grp2wk(6) As Single

        AppMain.GBLDebugTrace.ZZEnt("ExitACP")

        If Cond = 0 Then
            PVT_LastCond = 0
            MyBase.Show()
            Resize_Renamed()
            ' DoEvents lets the pending show and resize messages run before focus moves to the
            ' detail grid.
            System.Windows.Forms.Application.DoEvents()
            If Not (gblAce.GBL_KEITOU.Syukei Mod 100 > 4) Then
                spdACPDetails.Focus()
            Else
                spdACPMDetails.Focus()
            End If
        ElseIf Cond = 1 Then
            PVT_LastCond = 1
            If Not (gblAce.GBL_KEITOU.Syukei Mod 100 > 4) Then
                ' The data are reloaded and the working arrays rebuilt before Editzone_Disp3 reads
                ' them. grp2wk is a fresh zeroed array, so the combos can only match an item equal
                ' to 0, and both text boxes get a formatted zero.
                AceMInpRoom.GetACP_RoomData(ROOMDATA, ROOMZONE, ACPDATA)
                InitDTSetACP(ACPDATA, grp2pdt, grp4dt, SKATA)
                Editzone_Disp3(PVT_Itype, 0, Zone, qm, grp1dt, grp2wk, grp3dt, grp4dt, SKATA)
                Disp_ACPDetails(ACPDATA, ROOMDATA, Zone)
            Else
                AceMInpRoom.GetACPM_RoomData(ROOMDATA, ROOMZONE, ACPMDATA)
                InitDTSetACPMT(ACPMDATA, grp2pdt, grp4dt, SKATA)
                Editzone_Disp3(PVT_Itype, 0, Zone, qm, grp1dt, grp2wk, grp3dt, grp4dt, SKATA)
                Disp_ACPMDetails(ACPMDATA, ROOMDATA, Zone)
            End If
            MyBase.Show()
            Resize_Renamed()
            System.Windows.Forms.Application.DoEvents()
            If Not (gblAce.GBL_KEITOU.Syukei Mod 100 > 4) Then
                spdACPDetails.Focus()
            Else
                spdACPMDetails.Focus()
            End If
        Else
            PVT_LastCond = -1
        End If

        AppMain.GBLDebugTrace.ZZExit("ExitACP " & Cond)
    End Sub
	
End Class
