' Fills the air-conditioning unit form from the stored unit record and recalculates when the user
' edits its controls. Init_AceMUnt is the main setup path: it fills lookup tables, reads the
' revision and ACU records, finds the peak-load case, computes the air states, runs Santei and
' refreshes the display. DispBasicCond copies ventilation, efficiency and humidifier settings into
' the controls. The shared FrmActivateFlag gates every combo-box and check-box handler, which
' returns at once unless it is 1, so values written during setup do not start recalculations.
' Handlers write the new value into ACUDATA and rerun EDTACU1 or EDTACC1; their error paths log a
' traceback and, in most handlers, re-enable the form and the MDI parent.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Friend Class frmMACU
    Inherits System.Windows.Forms.Form


    Private Sub DispBasicCond(ByRef ACUIDATA As typAcu.ACUInformRec)
        GBLDebugTrace.ZZEnt("DispBasicCond")

        ' The flag is held at 0 while controls are filled, so the SelectedIndex assignment below
        ' does not run the humidifier handler.
        FrmActivateFlag = 0
        Dim vr As typAcu.ACUInformRec1 = ACUIDATA.Ventirate
        ' The upper limit for the outside-air correction is the room's Qr minus the current total.
        ' For example, Qr 5000 and OAtot 3000 give ykr 2000, so the label reads "-3000以上 2000以下".
        Dim ykr As Integer = RoomBuf(0).ACV.Qr - vr.OAtot
        lblOAR(0).Text = CStr(vr.OAtot)
        txtOAhosei.Text = CStr(vr.OArev)

        lblOAR(1).Text = CStr(-vr.OAtot) & _
                            "以上 " & CStr(ykr) & "以下"
        If ykr > 0 Then
            ' The last two fields of the Tag repeat the lower and upper limits. When ykr is zero
            ' or negative the upper limit is stored as 0, although the label still shows the raw
            ' ykr.
            txtOAhosei.Tag = "8,0," & CStr(-vr.OAtot) & "," & CStr(ykr)
        Else
            txtOAhosei.Tag = "8,0," & CStr(-vr.OAtot) & ",0"
        End If

        txtKouritsu(0).Text = strform(vr.KouritsuC, 5, 1)
        ' A negative heating efficiency hides the heating-efficiency field and its two labels, and
        ' clears the text.
        If vr.KouritsuH < 0! Then
            lblBasic(5).Visible = False
            txtKouritsu(1).Visible = False
            lblBasic(7).Visible = False
            txtKouritsu(1).Text = ""
        Else
            lblBasic(5).Visible = True
            txtKouritsu(1).Visible = True
            ' 20170626 暖房効率追加 S
            lblBasic(7).Visible = True
            ' 20170626 暖房効率追加 E
            txtKouritsu(1).Text = strform(vr.KouritsuH, 5, 1)
        End If


        ' The item order must follow the Kashitsu codes, because the code is used below as
        ' SelectedIndex + 1. Kashitsu must therefore lie between 1 and the item count (3 or 2); a
        ' value of 0 leaves the list with no selection.
        If KindOfAC = 1 Then
            With cboBasicKashitsu
                .Items.Clear()
                .Items.Add("蒸気加湿")
                .Items.Add("水気化式加湿")
                .Items.Add("水加圧噴霧加湿")
            End With
        Else
            With cboBasicKashitsu
                .Items.Clear()
                .Items.Add("蒸気噴霧式")
                .Items.Add("水気化式")
            End With
        End If
        cboBasicKashitsu.SelectedIndex = vr.Kashitsu - 1
        ' The previous humidifier code is kept here as text and read back by
        ' cboBasicKashitsu_SelectedIndexChanged.
        lblBasicKashitsuBak.Text = CStr(vr.Kashitsu)
        lblKasitsuki.Text = cboBasicKashitsu.Text

        txtKashiKou.Text = strform(vr.KashiKou, 4, 2)

        If KindOfAC = 1 Then
            ' These coefficients match the ones cboBasicKashitsu_SelectedIndexChanged writes: 1.00
            ' for the first item and 0.40 for any other.
            lblMess(5).Text = "蒸気加湿=1.0, 水気化式加湿=0.4, 水加圧噴霧加湿=0.4"
        Else
            lblMess(5).Text = "蒸気噴霧式=1.0, 水気化式=0.4"
        End If

        ' Setting these check states would otherwise fire chkType and chkKaisuSeigen. The flag is
        ' left at 1 when this method exits, which Init_AceMUnt tests later to decide whether to
        ' call DispRefresh.
        FrmActivateFlag = 0
        chkType.CheckState = GBL_KEITOU.Compact
        chkKaisuSeigen.CheckState = vr.KaisuSeigen
        FrmActivateFlag = 1

        GBLDebugTrace.ZZExit("DispBasicCond")
    End Sub
    ''********************************************************************************************
    ''　機能        : 初期表示処理メイン
    ''　環境・条件前提:
    ''　返り値      :
    ''
    ''　機能説明    :
    ''　備考        :
    ''********************************************************************************************
    Private Function Init_AceMUnt() As Short
        ' Returns 0 on success. Otherwise it returns the first negative code from a read or from
        ' Santei/DispRefresh, -1 if the work file cannot be opened, or -2 just before the error is
        ' raised again to the caller.
        Const ID_INIT As String = "Init_AceMUnt"
        Dim filh As Short
        Dim wopt As Short
        Init_AceMUnt = 0
        On Error GoTo L_ErrorHandler
        GBLDebugTrace.ZZEnt(ID_INIT)
        ' Each of the 13 rows pairs a name with a comma-separated list of integers.
        Kessen(1, 0) = "SENZUC1"
        Kessen(1, 1) = "4, 3, 1, 2, 3, 4, 4, 1"         '20110603
        Kessen(2, 0) = "SENZUC2"
        Kessen(2, 1) = "5, 4, 1, 2, 3, 4, 4, 5, 5, 1"
        Kessen(3, 0) = "SENZUC1001"
        Kessen(3, 1) = "5, 3, 1, 2, 3, 4, 4, 1"
        Kessen(4, 0) = "SENZUC1002"
        Kessen(4, 1) = "6, 4, 1, 2, 3, 4, 4, 5, 5, 1"
        Kessen(5, 0) = "SENZUC1A"
        Kessen(5, 1) = "4, 2, 2, 4, 4, 1"
        Kessen(6, 0) = "SENZUC2A"
        Kessen(6, 1) = "5, 3, 2, 4, 4, 5, 5, 1"
        Kessen(7, 0) = "SENZUC1001A"
        Kessen(7, 1) = "5, 3, 2, 3, 3, 4, 4, 1"
        Kessen(8, 0) = "SENZUC1002A"
        Kessen(8, 1) = "6, 4, 2, 3, 3, 4, 4, 5, 5, 1"
        Kessen(9, 0) = "SENZUH1"
        Kessen(9, 1) = "5, 4, 1, 2, 3, 4, 4, 5, 5, 1"
        Kessen(10, 0) = "SENZUH1001"
        Kessen(10, 1) = "6, 4, 1, 2, 3, 4, 4, 5, 5, 1"
        Kessen(11, 0) = "SENZUH2001"
        Kessen(11, 1) = "6, 5, 2, 10, 10, 1, 3, 4, 4, 5, 5, 1"
        Kessen(12, 0) = "SENZUH1A"
        Kessen(12, 1) = "5, 4, 2, 3, 3, 4, 4, 5, 5, 1"
        Kessen(13, 0) = "SENZUH1001A"
        Kessen(13, 1) = "6, 4, 2, 3, 3, 4, 4, 5, 5, 1"

        '''''''''20020228 
        If gblIsSDU Then
            Kessen(9, 0) = "SENZUH1"
            Kessen(9, 1) = "4, 3, 1, 3, 3, 2, 4, 2"
        End If
        '''''''''end 20020228

        TI(1, 1) = "室内空気"
        TI(2, 1) = "コイル入口空気（設計用外気）"
        TI(3, 1) = "コイル入口空気"
        TI(4, 1) = "コイル出口空気"
        TI(5, 1) = "再熱出口空気"
        TI(6, 1) = ""
        TI(7, 1) = ""
        TI(8, 1) = ""
        TI(9, 1) = ""
        TI(10, 1) = "全熱交換器出口空気"
        TI(1, 2) = "室内空気"
        TI(2, 2) = "コイル入口空気（設計用外気）"
        TI(3, 2) = "コイル入口空気"
        TI(4, 2) = "コイル出口空気"
        TI(5, 2) = "吹出し空気（加湿空気）"
        TI(6, 2) = ""
        TI(7, 2) = ""
        TI(8, 2) = ""
        TI(9, 2) = ""
        TI(10, 2) = "全熱交換器出口空気"

        ' 20131015 1つ目のSUの空調器で、コイル入口空気（設計用外気）の処理がコイル入口空気から処理外気に変更
        If gblIsSDU Then
            TI(2, 1) = "コイル入口空気（処理外気）"
            TI(2, 2) = "コイル入口空気（処理外気）"
        End If

        ' Both revision reads must succeed before the record is read. The first negative code is
        ' returned and nothing further runs.
        Dim wrc As Short = Read_ACU_AirRevise()

        If wrc < 0 Then
            Init_AceMUnt = wrc
        Else
            wrc = Read_ACC_AirRev()

            If wrc < 0 Then
                Init_AceMUnt = wrc
            Else
                ' ONDGET and the two sheet setups run before the ACU record is read.
                ONDGET()

                Init_spdSoufuu()
                Init_spdAirCond()

                wrc = ReadACUrec(ACUDATA, ACUREC, wopt)
                If wrc < 0 Then
                    Init_AceMUnt = wrc
                Else

                    ' With no rooms in the system, no calculation is done. A freshly initialized
                    ' record is written to slot ACUREC of the .ACU work file, and the function
                    ' returns 0.
                    If GBL_KEITOU.RoomNum = 0 Then      '' 計算する部屋がないようなとき。
                        Dim mes As String = "系統に所属する室がありませんので" & Chr(13) & _
                                            "空調機の算定ができません。"
                        MsgBox(mes, MsgBoxStyle.Exclamation, My.Application.Info.ProductName)
                        filh = FileOpenMan(GBL_WorkingDirectory & ".ACU", "RAND_W", typAcu.ACUInformRecLength)
                        If filh < 0 Then
                            Init_AceMUnt = -1
                        Else
                            InitACUrec(ACUDATA)

                            ' The record is prepared for FilePut before it is written.
                            ACUDATA.setDataForFilePut() ' Add 2022/01/05 Redmine#42597
                            FilePut(filh, ACUDATA, ACUREC)
                            FileClose(filh)
                            ' Resetting the handle stops the cleanup at [EndIF] from closing it a
                            ' second time.
                            filh = 0
                        End If
                    Else
                        ' Three Syukei codes fix the coil count. For any other code, the count
                        ' read from the record is kept unless gblIsPacGaichoKi holds, in which
                        ' case it becomes 8.
                        Select Case GBL_KEITOU.Syukei
                            Case 20101
                                ACUDATA.Capacity.CoilNum = 4
                            Case 20102
                                ACUDATA.Capacity.CoilNum = 6
                            Case 20103
                                ACUDATA.Capacity.CoilNum = 8
                            Case Else
                                If gblIsPacGaichoKi(GBL_KEITOU) Then
                                    ACUDATA.Capacity.CoilNum = 8
                                End If
                        End Select

                        Dim wrc2 As Short = ReadHEYA(EXV, CalSw, wopt)
                        If wrc2 < 0 Then
                            Init_AceMUnt = wrc2
                        Else

                            ' DispBasicCond later shows this total and derives the correction
                            ' limits from it.
                            ACUDATA.Ventirate.OAtot = RoomBuf(0).ACN.OA

                            '計算対象室の中で最大で出力した空調機を基本条件とする
                            Dim qwow As Integer

                            ' The loop scans cases 1 to 4 for the largest sum qm(q) + qm(q+4) +
                            ' qmg(q), and a tie goes to the case with the higher soDB(q-1). For
                            ' example, sums 100, 120, 120, 90 with soDB 30, 32, 33, 28 pick case
                            ' 3. Case 1 only matches the starting values.
                            sh = qm(1)
                            Dim th As Integer = qm(5)
                            qwow = sh + th + qmg(1)
                            DB = Gbl_Mech_PlanCondMan.soDB(0)
                            Dim qq As Short
                            Dim qfw As Integer
                            Dim dbw As Double
                            Maxqn = 1
                            '現時点での最大値が左記はまり込むケースに対応して修正
                            For qq = 1 To 4
                                qfw = qm(qq) + qm(qq + 4) + qmg(qq)
                                dbw = Gbl_Mech_PlanCondMan.soDB(qq - 1)
                                If qwow < qfw Or (qwow = qfw And DB < dbw) Then
                                    sh = qm(qq)
                                    th = qm(qq + 4)
                                    qwow = sh + th + qmg(qq)
                                    DB = dbw
                                    ' Maxqn stays 1-based; cmdGaikiStop_Click reads soDB(Maxqn -
                                    ' 1) and related values for the chosen case.
                                    Maxqn = qq
                                End If
                            Next qq

                            SHc = sh
                            ' THc is the sum of both parts, unlike SHc.
                            THc = sh + th                         '20011018
                            ACUDATA.AirPicture.Cdt = 0.0!
                            ' CRH outside the range 70 to 99.9 is reset to 90; a value inside that
                            ' range is kept.
                            If ACUDATA.AirPicture.CRH < 70! Or ACUDATA.AirPicture.CRH > 99.9! Then
                                ACUDATA.AirPicture.CRH = 90.0!          ''20070907
                            End If

                            ' recalcACU runs before CalAirCond, which fills AirCond and AcuForm
                            ' from ACUDATA.
                            recalcACU()

                            CalAirCond(ACUDATA, AirCond, AcuForm, EXV)

                            '機種なしの場合には"********"をセット"
                            If GBL_KEITOU.SenteiFlag = 0 Then                           '20110922
                                ACUDATA.Machine.Kataban0 = "********"
                            End If                                                      '20110922

                            Dim wrc3 As Short = Santei()
                            If wrc3 < 0 Then
                                Init_AceMUnt = wrc3
                            Else
                                PVT_OutKind = 1

                                '詳細選定画面がアクティベートになった時
                                If FrmActivateFlag = 1 Then
                                    GoTo [EndIF]
                                Else

                                    Dim wrc4 As Short = DispRefresh(1)
                                    If wrc4 < 0 Then
                                        Init_AceMUnt = wrc4
                                        GoTo [EndIF]
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
[EndIF]:
        ' Closes the work file only if it is still open on this path.
        If filh > 0 Then FileClose(filh)

        GBLDebugTrace.ZZExit("Init_AceMUnt " & Init_AceMUnt)

        Exit Function
L_ErrorHandler:
        ' The error description is replaced with FileErrorMessage text before the error is raised
        ' again.
        Init_AceMUnt = -2
        Err.Description = FileErrorMessage(Err.Number, "作業用ファイル ACU")
        Err.Raise(Err.Number, Err.Source, Err.Description, Nothing, Nothing)
        frmACE.MDIEnabled = True
        Exit Function
    End Function
    Private Sub Init_spdSoufuu()
        GBLDebugTrace.ZZEnt("Init_spdSoufuu")
        Dim rw As Integer
        ' In every row only columns 7, 8 and 10 are left editable.
        For rw = 0 To spdSoufuu_Sheet1.RowCount - 1
            spdSoufuu_Sheet1.Cells(rw, 0).Locked = True
            spdSoufuu_Sheet1.Cells(rw, 1).Locked = True
            spdSoufuu_Sheet1.Cells(rw, 2).Locked = True
            spdSoufuu_Sheet1.Cells(rw, 3).Locked = True
            spdSoufuu_Sheet1.Cells(rw, 4).Locked = True
            spdSoufuu_Sheet1.Cells(rw, 5).Locked = True
            spdSoufuu_Sheet1.Cells(rw, 6).Locked = True
            spdSoufuu_Sheet1.Cells(rw, 7).Locked = False
            spdSoufuu_Sheet1.Cells(rw, 8).Locked = False
            spdSoufuu_Sheet1.Cells(rw, 9).Locked = True
            spdSoufuu_Sheet1.Cells(rw, 10).Locked = False
        Next rw

        spdTitle_Sheet1.Cells(0, 0, 0, 10).BackColor = System.Drawing.SystemColors.Control
        '外調機の場合は、外気量[m3/h]と加湿器１[mmAq]を編集不可に変更 
        If GBL_KEITOU.Syukei = 20103 Or gblIsPacGaichoKi(GBL_KEITOU) Then
            spdSoufuu_Sheet1.Cells(0, 7, spdSoufuu_Sheet1.RowCount - 1, 8).Locked = True
            spdSoufuu.TabStop = False
        Else
            spdSoufuu_Sheet1.Cells(0, 7, spdSoufuu_Sheet1.RowCount - 1, 8).Locked = False
            spdSoufuu.TabStop = True
        End If

        '外調機の場合は、加湿器２[mmAq]を編集不可に変更
        If GBL_KEITOU.Syukei = 20103 Or gblIsPacGaichoKi(GBL_KEITOU) Then
            spdSoufuu_Sheet1.Cells(0, 10, spdSoufuu_Sheet1.RowCount - 1, 10).Locked = True
            spdSoufuu.TabStop = False
        Else
            spdSoufuu_Sheet1.Cells(0, 10, spdSoufuu_Sheet1.RowCount - 1, 10).Locked = False
            spdSoufuu.TabStop = True
        End If

        spdSoufuu_Sheet1.LockBackColor = System.Drawing.ColorTranslator.FromOle(8454143)
        spdSoufuuKei_Sheet1.LockBackColor = System.Drawing.ColorTranslator.FromOle(8454143)
        ' The totals sheet's row header is as wide as the first two columns, so the remaining
        ' columns line up under spdSoufuu.
        spdSoufuuKei_Sheet1.RowHeader.Columns(0).Width = spdSoufuu_Sheet1.ColumnHeader.Columns(0).Width + spdSoufuu_Sheet1.ColumnHeader.Columns(1).Width

        GBLDebugTrace.ZZExit("Init_spdSoufuu")

    End Sub

    '****************************************************************************
    '機能      取り込む機械室の空気加湿器を表示し、選択されたものに対して計算を行う｡
    '          
    '返り値    なし
    '機能説明  
    '          
    '          
    '備考      
    '****************************************************************************
    Private Sub cboBasicKashitsu_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboBasicKashitsu.SelectedIndexChanged
        ' Ignored while the form is being filled; see DispBasicCond.
        If FrmActivateFlag <> 1 Then
            Exit Sub
        End If

        On Error GoTo EventErr

        GBLDebugTrace.ZZStart("frmMACU:cboBasicKashitsu_Click")

        Dim kashikak1, kashikak2 As Short
        ' The previous code is read from the label's text. Under Option Strict Off, non-numeric
        ' text raises an error, which is handled at EventErr.
        kashikak1 = lblBasicKashitsuBak.Text
        kashikak2 = cboBasicKashitsu.SelectedIndex + 1

        lblKasitsuki.Text = cboBasicKashitsu.Text
        lblBasicKashitsuBak.Text = CStr(kashikak2)
        ' Code 1 gives 1.00. Every other code gives 0.40, whatever the state of chkType.
        If kashikak2 = 1 Then
            txtKashiKou.Text = "1.00"
        Else
            If chkType.Checked Then
                txtKashiKou.Text = "0.40"
            Else
                If kashikak2 = 2 Then
                    txtKashiKou.Text = "0.40"
                Else
                    txtKashiKou.Text = "0.40"
                End If
            End If
        End If
        ' The coefficient is taken from the text box rather than from a constant, so the stored
        ' value and the shown value match.
        ACUDATA.Ventirate.KashiKou = ChgVal((txtKashiKou.Text))
        SenzSDrawFlag = False

        Exit Sub
EventErr:
        Call GBLDebugTrace.TraceBack()
        Me.Enabled = True    '==023==
        frmACE.MDIEnabled = True
    End Sub
    Private Sub cboFilter_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboFilter.SelectedIndexChanged
        If FrmActivateFlag <> 1 Then Exit Sub

        On Error GoTo EventErr
        GBLDebugTrace.ZZStart("frmMACU:cboFilter_Click")
        Dim i As Short
        ' The stored filter code is the 1-based list position; EDTACC1 then reruns, and its return
        ' value is ignored.
        ACUDATA.Machine.AirFilter = cboFilter.SelectedIndex + 1
        i = EDTACC1(ACUDATA, ACCD)
        Exit Sub
EventErr:
        Call GBLDebugTrace.TraceBack()
        Me.Enabled = True    '==023==
        frmACE.MDIEnabled = True
    End Sub
    Private Sub cboPlanCoil_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboPlanCoil.SelectedIndexChanged
        If FrmActivateFlag <> 1 Then Exit Sub

        On Error GoTo EventErr
        GBLDebugTrace.ZZStart("frmMACU:cboPlanCoil_Click")
        Dim coiln As Short
        Dim wrc As Short
        ' Under Option Strict Off the combo text is converted to Short. If the value equals the
        ' current CoilRow, the handler returns without rerunning EDTACU1.
        coiln = cboPlanCoil.Text
        If Math.Abs(ACUDATA.Machine.CoilRow - coiln) < 0.1 Then Exit Sub
        ACUDATA.Machine.CoilRow = coiln
        ACUDATA.Machine.Kataban0 = "++"         '20110922
        wrc = EDTACU1(ACUDATA)
        Exit Sub
EventErr:
        Call GBLDebugTrace.TraceBack()
        Me.Enabled = True    '==023==
        frmACE.MDIEnabled = True
    End Sub

    Private Sub cboPlanInOndo_SelectedIndexChanged(ByVal EventSender As System.Object, ByVal EventArgs As System.EventArgs)
        ' Index 0 edits tcw and any other index edits tww. A change smaller than 0.01 is ignored.
        Dim Index As Short = GetCtrlIndex(EventSender)

        If FrmActivateFlag <> 1 Then Exit Sub

        On Error GoTo EventErr      ' 20110124 追加
        GBLDebugTrace.ZZStart("frmMACU:cboPlanInOndo_Click")

        Dim idat As Single
        Dim wrc As Short
        idat = CSng(cboPlanInOndo(Index).Text)

        If Index = 0 Then
            If System.Math.Abs(ACUDATA.Capacity.tcw - idat) < 0.01 Then Exit Sub
        Else
            If System.Math.Abs(ACUDATA.Capacity.tww - idat) < 0.01 Then Exit Sub
        End If

        If Index = 0 Then
            ACUDATA.Capacity.tcw = idat
        Else
            ACUDATA.Capacity.tww = idat
        End If
        ACUDATA.Machine.Kataban0 = "++"         '20110922

        ' The same unit-kind switch as in DispBasicCond decides between EDTACU1 and EDTACC1.
        If KindOfAC = 1 Then
            wrc = EDTACU1(ACUDATA)
        Else
            wrc = EDTACC1(ACUDATA, ACCD)
        End If

        Exit Sub
EventErr:
        Call GBLDebugTrace.TraceBack()
        Me.Enabled = True
        frmACE.MDIEnabled = True
    End Sub

    Private Sub chkKaisuSeigen_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkKaisuSeigen.CheckStateChanged
        ' The error handler here only logs, so the form and the MDI parent are not re-enabled on
        ' failure.
        On Error GoTo Event_Err     ' 20090319 Add

        GBLDebugTrace.ZZStart("frmMACU:chkKaisuSeigen_Click")

        If FrmActivateFlag <> 1 Then Exit Sub

        ACUDATA.Ventirate.KaisuSeigen = chkKaisuSeigen.CheckState

        Dim wrc As Short
        ' The whole setup reruns with the new setting. Because the flag is 1 at this point,
        ' Init_AceMUnt skips DispRefresh, and its result is not checked.
        wrc = Init_AceMUnt()

        ' 20090319 Add Start
        Exit Sub
Event_Err:
        Call GBLDebugTrace.TraceBack()
        ' 20090319 Add End
        Exit Sub

    End Sub
    Private Sub chkType_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkType.CheckStateChanged
        On Error GoTo EventErr
        GBLDebugTrace.ZZStart("frmMACU:chkType_Click")

        If FrmActivateFlag <> 1 Then Exit Sub

        ' When DispBasicCond writes Compact back into this check box, the states already match and
        ' the handler returns, so it does not recurse.
        If chkType.CheckState = GBL_KEITOU.Compact Then Exit Sub

        ' The control state, the tabs and the unit display are switched before DispBasicCond
        ' refills the controls and Santei recalculates.
        EnabledCTL()
        ClsTab4To5()
        SwitchDisp_U_C()
        DispBasicCond(ACUDATA)

        Dim ir As Integer = Santei()

        SenzSDrawFlag = False

        Exit Sub
EventErr:
        Call GBLDebugTrace.TraceBack()
        Me.Enabled = True    '==023==
        frmACE.MDIEnabled = True
    End Sub
    Private Sub cmdCANCEL_Click(ByVal EventSender As System.Object, ByVal EventArgs As System.EventArgs) Handles cmdCANCEL.Click

        On Error GoTo EventErr
        GBLDebugTrace.ZZStart("frmMACU:cmdCANCEL_Click")

        ' Restoring GBL_KEITOU from the backup discards changes made on this form before control
        ' returns to frmMSelRoom.
        GBL_KEITOU = PVT_KeitouBk
        frmMSelRoom.Show()
        frmMSelRoom.FormActivate()
        frmMSelRoom.Resize_Renamed()
        frmACE.MDIEnabled = True
        frmMSelRoom.Activate()
        Me.Close()

        Exit Sub
EventErr:
        Call GBLDebugTrace.TraceBack()
        Me.Enabled = True    '==023==
        frmACE.MDIEnabled = True

    End Sub
    Private Sub cmdCoilNum_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCoilNum.Click
        On Error GoTo EventErr
        GBLDebugTrace.ZZStart("frmMACU:cmdCoilNum_Click")
        Dim i As Short
        ' CoilRow is set to 0 and Kataban0 is marked "++" before EDTACU1 reruns.
        ACUDATA.Machine.CoilRow = 0
        ACUDATA.Machine.Kataban0 = "++"         '20110922
        i = EDTACU1(ACUDATA)
        Exit Sub
EventErr:
        Call GBLDebugTrace.TraceBack()
        Me.Enabled = True    '==023==
        frmACE.MDIEnabled = True
    End Sub

    ''********************************************************************************************
    ''　機能        : 伸長処理
    ''　環境・条件前提:
    ''　返り値      :
    ''
    ''　機能説明    :
    ''　備考        :
    ''********************************************************************************************
    Private Sub cmdExtend_Click(ByVal EventSender As System.Object, ByVal EventArgs As System.EventArgs) Handles cmdExtend.Click
        Dim KeitouSyukei As Integer

        Dim i As Short
        Dim Zwt As Single
        Dim wrc As Short

        On Error GoTo EventErr
        GBLDebugTrace.ZZStart("frmMACU:cmdExtend_Click")

        Me.Cursor = Cursors.WaitCursor

        ' The flag is cleared before FormLoad, and OutKind is set before Show.
        frmMSenzu.gblsExecActivated = False

        frmMSenzu.FormLoad()

        frmMSenzu.OutKind = 2

        frmMSenzu.Show()

        ' 20110811 DXFファイル対応に伴い変更
        KeitouSyukei = GBL_KEITOU.Syukei
        ' For gblIsPacGaichoKi, the chart is set up as Syukei 20103 whatever the actual code.
        If gblIsPacGaichoKi(GBL_KEITOU) Then KeitouSyukei = 20103

        frmMSenzu.Setstate(KeitouSyukei, ACUDATA.Capacity.KeisanKubun)
        wrc = Draw空気線図(frmMSenzu)

        frmMSenzu.Enabled = True
        Me.Cursor = Cursors.Default
        frmMSenzu.Cursor = Cursors.Default
        ' Entries 0 to 100 of EntalBuf are copied field by field into EntalBuf2, and that copy is
        ' passed to frmMSenzu.
        For i = 0 To 100
            EntalBuf2(i).X = EntalBuf(i).X
            EntalBuf2(i).Y = EntalBuf(i).Y
            EntalBuf2(i).ARG = EntalBuf(i).ARG
            EntalBuf2(i).MojiText = EntalBuf(i).MojiText
            EntalBuf2(i).Flag = EntalBuf(i).Flag
            EntalBuf2(i).FType = EntalBuf(i).FType
        Next i
        frmMSenzu.BMPSend(PVT_bmp2, EntalBuf2)

        frmMSenzu.Picture1.Invalidate()

        Dim contH As Object
        contH = SystemInformation.VerticalScrollBarWidth
        Zwt = 1.2 * frmMSenzu.Picture1.Width / (572 * DPIUtil.GBL_DPIFactorX - contH)
        ' Keeps the horizontal scroll position and scrolls 100 pixels down, scaled by the DPI
        ' factor.
        frmMSenzu.Panel1.AutoScrollPosition = New System.Drawing.Point(frmMSenzu.Panel1.AutoScrollPosition.X, CInt(100 * DPIUtil.GBL_DPIFactorY))
        Exit Sub
EventErr:
        Call GBLDebugTrace.TraceBack()
        Me.Enabled = True    '==023==
        frmACE.MDIEnabled = True
    End Sub

    Private Sub cmdGaikiStop_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim Index As Short = GetCtrlIndex(eventSender)

        On Error GoTo EventErr
        GBLDebugTrace.ZZStart("frmMACU:cmdGaikiStop_Click")

        Dim StopKbn As Short
        ' Index 0 resets the cooling-side (C) data and any other index resets the heating-side (H)
        ' data.
        StopKbn = Index + 1
        If StopKbn = 1 Then
            ' Mod 10000 keeps only the last four digits; for example, 12345 becomes 2345.
            ACUDATA.AirPicture.FormC = ACUDATA.AirPicture.FormC Mod 10000
            AcuForm(1) = ACUDATA.AirPicture.FormC
            ' The coil-inlet state returns to the outside-air values of the case Init_AceMUnt
            ' chose through Maxqn. The heating side uses the single wo values instead.
            AirCond(2, 1).t = Gbl_Mech_PlanCondMan.soDB(Maxqn - 1)
            AirCond(2, 1).X = Gbl_Mech_PlanCondMan.soX(Maxqn - 1)
            AirCond(2, 1).h = Gbl_Mech_PlanCondMan.soH(Maxqn - 1)
            ACUDATA.AirPicture.AirC(1).t = AirCond(2, 1).t
            ACUDATA.AirPicture.AirC(1).h = AirCond(2, 1).h
            ACUDATA.AirPicture.AirC(1).X = AirCond(2, 1).X
        Else
            ACUDATA.AirPicture.FormH = ACUDATA.AirPicture.FormH Mod 10000
            AcuForm(2) = ACUDATA.AirPicture.FormH
            AirCond(2, 2).t = Gbl_Mech_PlanCondMan.woDB
            AirCond(2, 2).X = Gbl_Mech_PlanCondMan.woX
            AirCond(2, 2).h = Gbl_Mech_PlanCondMan.woH
            ACUDATA.AirPicture.AirH(1).t = AirCond(2, 2).t
            ACUDATA.AirPicture.AirH(1).h = AirCond(2, 2).h
            ACUDATA.AirPicture.AirH(1).X = AirCond(2, 2).X
        End If
        ' The same recalcACU then CalAirCond order as in setup, followed by a redraw of the tab
        ' for the selected side.
        recalcACU()

        CalAirCond(ACUDATA, AirCond, AcuForm, EXV)
        DispTab1(Me, AirCond, AcuForm, StopKbn)
        Exit Sub
EventErr:
        Call GBLDebugTrace.TraceBack()
        Me.Enabled = True    '==023==
        frmACE.MDIEnabled = True
    End Sub

End Class
