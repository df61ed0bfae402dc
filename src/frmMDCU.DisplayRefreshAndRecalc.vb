Option Strict Off
Option Explicit On

Imports System.Drawing.Imaging
Imports ACE_R3.Logic


Partial Friend Class frmMDCU
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles this form's window creation, resizing, display refresh and recalculation of the
    ''' unit's air-side values, reading and writing the shared DCUDATA, RoomBuf, EntalBuf and qm
    ''' data. DispRefresh takes a bit mask and runs one display routine per set group in a fixed
    ''' order, stopping at the first routine that returns a negative status. recalcACU derives the
    ''' cooling and heating sensible-heat ratios and temperature differences, and sums per-room
    ''' airflows into the RoomBuf(0) totals. Santei resets the A/C data and then recomputes the
    ''' water values in a fixed order.
    ''' </summary>
    Public WithEvents lblPlanHhr As System.Windows.Forms.Label
    Public WithEvents Label53 As System.Windows.Forms.Label
    Public WithEvents Label54 As System.Windows.Forms.Label
    Public WithEvents Label55 As System.Windows.Forms.Label
    Public WithEvents Label56 As System.Windows.Forms.Label
    Public WithEvents Label57 As System.Windows.Forms.Label
    Public WithEvents Label58 As System.Windows.Forms.Label
    Public WithEvents Label59 As System.Windows.Forms.Label
    Public WithEvents Label60 As System.Windows.Forms.Label
    Public WithEvents lblPlanDBi5 As System.Windows.Forms.Label
    Public WithEvents lblPlanWBi5 As System.Windows.Forms.Label
    Public WithEvents Label63 As System.Windows.Forms.Label
    Public WithEvents lblPlanDBi4 As System.Windows.Forms.Label
    Public WithEvents Label65 As System.Windows.Forms.Label
    Public WithEvents lblPlanWBi4 As System.Windows.Forms.Label
    Public WithEvents Label67 As System.Windows.Forms.Label
    Public WithEvents Label68 As System.Windows.Forms.Label
    Public WithEvents Label69 As System.Windows.Forms.Label
    Public WithEvents Label70 As System.Windows.Forms.Label
    Public WithEvents Label30 As System.Windows.Forms.Label
    Public WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Public WithEvents Label19 As System.Windows.Forms.Label
    Public WithEvents lblPlanWaterr As System.Windows.Forms.Label
    Public WithEvents Label29 As System.Windows.Forms.Label
    Public WithEvents _Image1_1 As System.Windows.Forms.PictureBox
    Public WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Public WithEvents Label64 As System.Windows.Forms.Label
    Public WithEvents Label62 As System.Windows.Forms.Label
    Public WithEvents Label61 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents lblPlanDBi7 As System.Windows.Forms.Label
    Public WithEvents lblPlanWBi7 As System.Windows.Forms.Label
    Public WithEvents lblPlanDBi6 As System.Windows.Forms.Label
    Public WithEvents lblPlanWBi6 As System.Windows.Forms.Label
    Public WithEvents Label36 As System.Windows.Forms.Label
    Public WithEvents Label43 As System.Windows.Forms.Label
    Public WithEvents Label44 As System.Windows.Forms.Label
    Public WithEvents chkGaikiSeigyoCO2 As System.Windows.Forms.CheckBox
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents txtQoMINQo As System.Windows.Forms.TextBox

    ''' <summary>
    ''' On WM_CREATE the WS_CAPTION bits are masked out of the window style, so the form is created
    ''' without a title bar.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        Const WM_CREATE As Integer = &H1
        Const GWL_STYLE As Integer = -16
        Const WS_CAPTION As Long = &HC00000

        Select Case m.Msg
            Case WM_CREATE
                Dim style As UInteger

                style = CUInt(GetWindowLongW(Handle, GWL_STYLE))
                SetWindowLongW(Handle, GWL_STYLE, CInt(style And Not (WS_CAPTION)))
        End Select

        ' The base procedure still receives every message, WM_CREATE included, after the style
        ' change.
        MyBase.WndProc(m)
    End Sub
    Private Sub frmMDCU_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
        On Error GoTo ErrorHandler

        GBLDebugTrace.ZZStart("frmMDCU:Form_Resize")

        ' Resize events raised while the form is still initializing skip the layout work; the
        ' trace entry above is still written for them.
        If IsInitializing Then Exit Sub
        Call Resize_Renamed()

        Exit Sub
ErrorHandler:
        Call GBLDebugTrace.TraceBack()
    End Sub

    '===============================================
    '       名称    :Property OutKind
    '       機能    :【暖房】
    '               :【冷房】
    '       備考    :
    '===============================================
    Public Property OutKind() As Short
        Get
            ' Backed by PVT_OutKind with no range check; any Short is stored as given.
            OutKind = PVT_OutKind
        End Get
        Set(Value As Short)
            PVT_OutKind = Value
        End Set
    End Property

    '================================================================================
    '   機能：SPREADの背景色の色設定
    '--------------------------------------------------------------------------------
    '   引数：
    '   戻値：
    '================================================================================
    Private Sub Init_spdAirCond()
        ' Both A/C sheets get the same background colour for locked cells, given in OLE colour
        ' format.
        spdAirCond_0_Sheet1.LockBackColor = System.Drawing.ColorTranslator.FromOle(&H80FFFF)
        spdAirCond_1_Sheet1.LockBackColor = System.Drawing.ColorTranslator.FromOle(&H80FFFF)
    End Sub

    Private Sub RemoveVentTable()

        Dim diEndTop As Integer
        Dim lp As Integer
        Dim diSpdTop As Integer
        Dim diFColLeft As Integer


        diEndTop = pnlMACU(3).Height
        diSpdTop = spdTitle.Top
        diFColLeft = spdSoufuu.Left
        ' Free height for the vent table: the panel height minus the title spread's top and
        ' height, the totals row, eight DPI-scaled pixels and the caption.
        diEndTop = diEndTop - diSpdTop - spdTitle.Height - spdSoufuuKei.Height - 8 * GBL_DPIFactorY - cptFuuRyouHi.Height
        ' Rows that fit, measured with row 0's current height; for example 200 free pixels and
        ' 20-pixel rows give lp = 10.
        lp = Int(diEndTop / spdSoufuu_Sheet1.Rows(0).Height)
        If spdSoufuu_Sheet1.RowCount < lp Then
            lp = spdSoufuu_Sheet1.RowCount
        End If
        ' Keeps the viewport from running past the last row: with 12 rows, lp = 10 and top row 5,
        ' 5 + 10 - 1 = 14 > 12, so the top row becomes 12 - 10 + 1 = 3.
        If (lp + spdSoufuu.GetViewportTopRow(0) - 1) > spdSoufuu_Sheet1.RowCount Then
            spdSoufuu.SetViewportTopRow(0, spdSoufuu_Sheet1.RowCount - lp + 1)
        End If
        ' Rows are reset to height 16 only after lp has been computed from the old row height.
        spdSoufuu_Sheet1.SetMultipleRowHeights(0, spdSoufuu_Sheet1.RowCount, 16)
        ' The spread's height becomes lp row-header rows plus two scaled pixels.
        spdSoufuu.SetBounds(spdSoufuu.Left, spdSoufuu.Top, spdSoufuu.Width, lp * spdSoufuu_Sheet1.RowHeader.Rows(0).Height + 2 * GBL_DPIFactorY)

        ' The totals spread is moved to sit just under the last visible row, overlapping it by one
        ' scaled pixel; its size is left unchanged.
        spdSoufuuKei.SetBounds(diFColLeft, spdSoufuu.Top + lp * spdSoufuu_Sheet1.RowHeader.Rows(0).Height - 1 * GBL_DPIFactorY, 0, 0, _
                                BoundsSpecified.X Or BoundsSpecified.Y)

    End Sub


    '--------------------------------------------------------------------------------
    '   機能：コントロールの表示
    '   備考：
    '   引数：（DispTab：表示したいコントロールグループのオンビット）
    '         （in 0x0001 : 基本条件）
    '         （in 0x0002 : 冷房A/Cテーブル）
    '         （in 0x0004 : 暖房A/Cテーブル）
    '         （in 0x0008 : 風量配分）
    '         （in 0x0030 : 系統負荷（能力計算後に表示するもの）
    '         （in 0x0040 : 空気線図）
    '   戻値：
    '================================================================================
    Private Function DispRefresh(ByRef DispTab As Short) As Short
        ' Each group bit is tested on its own, so several groups refresh in one call; &H41 shows
        ' basic conditions and the air chart. The &H30 test passes if either &H10 or &H20 is set.
        ' DispTab is not modified.
        GBLDebugTrace.ZZEnt("DispRefresh")

        Dim RetStatus As Short  ' 戻り値

        Dim ret As Short
        Dim i As Short


        RetStatus = 0
        '基本条件表示
        FrmActivateFlag = 0
        If DispTab And &H1S Then
            DispBasicCond(DCUDATA)
        End If

        '-----<<<<表示>>>>-----

        'A/Cテーブル表示
        If DispTab And &H2S Then
            ' The cooling table is skipped under the same condition (Syukei 20101 or KeisanKubun
            ' 3) for which recalcACU zeroes the cooling values.
            If gblAce.GBL_KEITOU.Syukei = 20101 Or DCUDATA.Capacity.KeisanKubun = 3 Then
            Else
                DispTab1(Me, AirCond, AcuForm, 1)         '冷房A/Cテーブル
            End If
        End If

        If DispTab And &H4S Then
            DispTab1(Me, AirCond, AcuForm, 2)         '暖房A/Cテーブル
        End If

        If DispTab And &H8S Then
            DispVENT(DCUDATA)
            ' Runs after DispVENT so the layout uses the sheet's current row count.
            RemoveVentTable()
        End If




        '---彩色計算後表示する項目---
        ' 彩色結果表示
        '-----To Here 95/03/31-----
        If DispTab And &H30S Then
            ret = EDTACU1(DCUDATA)
            If ret < 0 Then
                RetStatus = ret
                ' A negative status ends the refresh at once: later groups are not drawn and
                ' EntalBuf1 keeps its previous contents.
                GoTo DispRefFin
            End If
        End If


        '空気線図表示
        If DispTab And &H40S Then
            ret = Draw空気線図(Me)
            If ret < 0 Then
                RetStatus = ret
                GoTo DispRefFin
            End If
        End If

        FrmActivateFlag = 1
        ' Copies entries 0 to 100 of EntalBuf into EntalBuf1 field by field, after the chart has
        ' been drawn.
        For i = 0 To 100
            EntalBuf1(i).X = EntalBuf(i).X
            EntalBuf1(i).Y = EntalBuf(i).Y
            EntalBuf1(i).ARG = EntalBuf(i).ARG
            EntalBuf1(i).MojiText = EntalBuf(i).MojiText
            EntalBuf1(i).Flag = EntalBuf(i).Flag
            EntalBuf1(i).FType = EntalBuf(i).FType
        Next

DispRefFin:

        DispRefresh = RetStatus
        GBLDebugTrace.ZZExit("DispRefresh " & RetStatus)

    End Function

    '================================================================================
    '   機能：風量配分計算結果
    '   備考：
    '   引数：
    '   戻値：
    '================================================================================
    Private Sub DispVentTotal()

        GBLDebugTrace.ZZEnt("DispVentTotal")
        Dim wstr As String
        ' Builds eight tab-separated cells for the 1 by 8 paste range below; the double tab leaves
        ' the third cell empty.
        wstr = Strf_.strform(RoomBuf(0).ACV.qv, 8, 0) & vbTab & Strf_.strform(RoomBuf(0).ACV.V1, 6, 0) & vbTab & vbTab & Strf_.strform(RoomBuf(0).ACN.OA, 6, 0) & vbTab & _
        Strf_.strform(RoomBuf(0).ACV.Qrc, 8, 0) & vbTab & Strf_.strform(RoomBuf(0).ACV.dth, 5, 1) & vbTab & _
        Strf_.strform(RoomBuf(0).ACV.Qrh, 10, 0) & vbTab & Strf_.strform(RoomBuf(0).ACV.Qr, 10, 0)

        Call AppUtilForDotNet.setSPDClip(spdSoufuuKei_Sheet1, 0, 0, 1, 8, (wstr))

        GBLDebugTrace.ZZExit("DispVentTotal")
    End Sub
    Private Sub recalcACU()

        GBLDebugTrace.ZZEnt("recalcACU")

        Dim SRTc As Double

        ' Under this condition the cooling ratio and temperature differences are forced to zero
        ' instead of being derived.
        If gblAce.GBL_KEITOU.Syukei = 20101 Or DCUDATA.Capacity.KeisanKubun = 3 Then
            SHFc = 0
            dtc = 0
            dxc = 0
            dtcr_dcu = 0
        Else


            RH = DCUDATA.Ventirate.rh4c



            If THc > 0 Then
                ' For example SHc = 800 and THc = 1000 give SHFc = 0.8; a non-positive total falls
                ' back to 1.
                SHFc = SHc / THc
            Else
                SHFc = 1
            End If

            '冷房時、室内条件による等比線から露出を求める
            SRDBc = RoomBuf(1).RoomIn.RSDB
            SRXc = RoomBuf(1).RoomIn.RSX

            ' CalxRHDB returns SRTc through its third argument from the room humidity ratio and
            ' 90; the cooling difference is the room dry bulb minus that value.
            Aircd.CalxRHDB(SRXc, 90, SRTc)
            dtcr_dcu = DROUND(SRDBc - SRTc, 10)
            dxc = 0
            dxcr = dxc
        End If


        ' Stored before CaLRoomQ, which receives the same value.
        DCUDATA.AirPicture.Cdt = dtcr_dcu

        Call CaLRoomQ(dtcr_dcu, CalSw, DCUDATA, True)

        ' Read after CaLRoomQ, so it uses that call's Qr total.
        OAr = RoomBuf(0).ACV.Qr - DCUDATA.Ventirate.OAtot



        '２重マイナス比例制御時
        If gblAce.GBL_KEITOU.Syukei = 20103 Or gblIsPacGaichoKi(gblAce.GBL_KEITOU) Then
        End If

        If CalSw = 1 Then
        Else
        End If


        Call mblAirMixPoint(DCUDATA, dtcr_dcu)

        'SHfh,Dxh,dthの更新
        RoomBuf(0).ACV.dth = 0
        ' The heating ratio is qm(9) over qm(9) + qm(10), read after mblAirMixPoint; a
        ' non-positive sum gives 1.
        HTH = qm(9) + qm(10)
        If HTH > 0 Then
            SHFh = qm(9) / HTH
        Else
            SHFh = 1
        End If

        If RoomBuf(0).ACV.Qrc > 0 Then
            dth = qm(9) / (PVT_fsk2 * RoomBuf(0).ACV.Qrc)
        Else
            dth = 0
        End If
        dth = AROUND(dth, 10)

        ' The totals in slot 0 are cleared so the loop below can rebuild them from rooms 1 to
        ' RoomNum.
        RoomBuf(0).ACV.Qr = 0
        RoomBuf(0).ACV.Qrh = 0
        For i As Short = 1 To RoomNum
            ' A room's difference is computed only when its supply exceeds its outdoor air, which
            ' keeps the denominator positive; with ShH 600, Qr 300 and OAV 100 it is 600 / (200 *
            ' PVT_fsk2).
            If RoomBuf(i).ACV.Qr = 0 Then
                DT = 0
            ElseIf RoomBuf(i).ACV.Qr > RoomBuf(i).OAV Then
                DT = RoomBuf(i).ShH / (PVT_fsk2 * (RoomBuf(i).ACV.Qr - RoomBuf(i).OAV))
            Else
                DT = 0
            End If
            DT = AROUND(DT, 10)
            RoomBuf(0).ACV.Qrh = RoomBuf(0).ACV.Qrh + RoomBuf(i).ACV.Qrh
            RoomBuf(0).ACV.Qr = RoomBuf(0).ACV.Qr + RoomBuf(i).ACV.Qr
            RoomBuf(i).ACV.dth = DT
        Next

        ' Equal supply and outdoor totals would make the denominator zero, so the difference is
        ' set to 0.
        If RoomBuf(0).ACV.Qr = DCUDATA.Ventirate.OAtot Then
            dthr_dcu = 0
        Else
            dthr_dcu = qm(9) / (PVT_fsk2 * (RoomBuf(0).ACV.Qr - DCUDATA.Ventirate.OAtot))
        End If

        If RoomBuf(0).ACV.Qrc > 0 Then
            dth = qm(9) / (PVT_fsk2 * RoomBuf(0).ACV.Qrc)

        Else
            dth = 0
        End If
        If RoomBuf(0).ACV.Qr = 0 Then
            dthr = 0
        Else
            ' Equals dthr_dcu * (1 - OAtot / Qr); for example 10 with OAtot 200 and Qr 1000 gives
            ' 8.
            dthr = dthr_dcu - (DCUDATA.Ventirate.OAtot / RoomBuf(0).ACV.Qr) * dthr_dcu
        End If
        RoomBuf(0).ACV.dth = dthr

        ' Heating room conditions come from room 1, as the cooling ones do.
        SRDBh = RoomBuf(1).RoomIn.RWDB
        SRXh = RoomBuf(1).RoomIn.RWX

        'dthr = 0　だと不具合 2000.11.28
        Aircd.CalSHF(SRDBh, SRXh, SHFh, dthr, dxh)

        ' dxh is produced by CalSHF above and rounded here with AROUND.
        dxh = AROUND(dxh, 10000)

        GBLDebugTrace.ZZExit("recalcACU")
    End Sub
    '-----<<<<COMP>>>>-----
    Private Function miGetDtcCompVal(ByVal flg As Short) As Short
        Dim RetVal As Short
        ' Any flg other than 0 or 1 returns the default 13.
        RetVal = 13

        GBLDebugTrace.ZZEnt("miGetDtcCompVal")
        Select Case flg
            Case 0
                RetVal = 13
            Case 1
                RetVal = 14
        End Select
        miGetDtcCompVal = RetVal
        GBLDebugTrace.ZZExit("miGetDtcCompVal")
    End Function

    '-----To Here 95/05/27-----
    '================================================================================
    '   機能：算定するボタンを押したとき発生するイベント
    '   備考：
    '   引数：
    '   戻値：
    '================================================================================
    Private Function Santei() As Short
        GBLDebugTrace.ZZEnt("Santei")
        Dim RetStatus As Short

        RetStatus = 0

        '***  グローバルデータセット

        Call ResetACU(AirCond)

        ' mCalcWaterO runs before mCalcWaterR, after the A/C data has been reset; Santei returns 0
        ' on every path.
        mCalcWaterO()
        mCalcWaterR()

        '-----To Here 96/11/29 -----

ExitSanteiSub:
        Santei = RetStatus
        GBLDebugTrace.ZZExit("Santei " & RetStatus)
    End Function
    '================================================================================
    '   機能：決定条件検索
    '   備考：
    '   引数：
    '   戻値：
    '================================================================================
    Private Sub SearchKessen(ByRef arg As String, ByRef lary As Short)
        ' Scans the first column of Kessen rows 1 to 12 for an exact match; the first match wins,
        ' and lary stays 0 when none matches.
        lary = 0
        For i As Short = 1 To 12
            If Kessen(i, 0) = arg Then
                lary = i
                Exit For
            End If
        Next
    End Sub

    '================================================================================
    '   機能：C/Dの表示を制御する
    '   備考：
    '   引数：
    '   戻値：
    '================================================================================
    Private Sub SwitchDisp_U_C()
        ' Only shows picture 20; nothing here hides it again.
        picSentei(20).Visible = True

    End Sub
End Class
