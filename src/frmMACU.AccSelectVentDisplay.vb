' Refreshes the frmMACU display after a unit selection and after an airflow calculation. EDTACC1
' runs SelectACCSub.SelectACC on the input and selection records, posts warnings to lblErrMessage
' according to the returned Reason, and then passes both records to DispTab4C and DispTab5C.
' DispVENT writes the cooling and heating SHF and temperature-difference labels, the
' decided-to-cooling airflow ratio taken from RoomBuf(0), and one spdSoufuu row for each room in
' RoomBuf(1..RoomNum). Both methods clear lblErrMessage and set FrmActivateFlag to 0, but only
' DispVENT sets it back to 1.
Option Strict Off
Option Explicit On

Imports FarPoint.Win.Spread

Partial Friend Class frmMACU
    Inherits System.Windows.Forms.Form
    '/*------------------------------------------------------------------*/
    '  部屋送風情報：送風機データコントロール配列
    '/*------------------------------------------------------------------*/

    '/*------------------------------------------------------------------*/
    '  部屋送風情報：顕熱比コントロール配列
    '/*------------------------------------------------------------------*/

    'i 95/10/30 送風機選択・親画面の出力項目を逐次表示する場合(専用/兼用)
    '/*------------------------------------------------------------------*/
    '  外気処理機　データ格納バッファー
    '/*------------------------------------------------------------------*/

    Private Function EDTACC1(ByRef ACCIDATA As typAcu.ACUInformRec, ByRef ACCD As typAccs.ACCSelectDataRec) As Short

        Dim Knd As Short, mess As String
        Dim Reason As Short
        Dim ans As Short

        ' Returns 0 when selection succeeds and the negative code from SelectACC otherwise; both
        ' records are ByRef, so SelectACC's results reach the caller.
        EDTACC1 = 0

        Call AppMain.GBLDebugTrace.ZZEnt("EDTACC1")

        FrmActivateFlag = 0

        lblErrMessage.Text = ""

        '選定処理
        ans = SelectACCSub.SelectACC(ACCIDATA, ACCD, Reason)

        '機種選定エラー
        If ans < 0 Then
            ' On a selection error no warnings are shown and the DispTab4C/DispTab5C refresh is
            ' skipped.
            EDTACC1 = ans
        Else

            '機器が選定されたとき

            If ACCIDATA.Machine.AirFilter = 0 Then ACCIDATA.Machine.AirFilter = 1

            'm 97/09/05    入力可能範囲を印字用に格納
            txtPlanSeiatsu.Tag = "3,0," & CStr(ACCD.DctP(0)) & "," & CStr(ACCD.DctP(1))
            '選定された機種の定格風量が設定風量より小さい||あるい選定された機種の定格風量が設定風量より大きい場合
            If Reason = -2 Or Reason = 1 Then
                ' The pressure range check is inclusive at both ends: with DctP(0)=100 and
                ' DctP(1)=300, an entered 300 passes and 350 raises the message.
                If ACCIDATA.Capacity.Seiatsu < ACCD.DctP(0) Or ACCIDATA.Capacity.Seiatsu > ACCD.DctP(1) Then
                    Knd = 1

                    mess = "機外静圧の入力範囲は " & CStr(ACCD.DctP(0)) & " 以上 " & CStr(ACCD.DctP(1)) & " 以下です。"

                    Beep()
                    lblErrMessage.Text = mess
                End If

                ' This writes the same label after the pressure check, so when both checks fail
                ' only the capacity message remains visible.
                If ACCIDATA.Machine.CapaCR < ACCIDATA.Capacity.Hc Or ACCIDATA.Machine.CapaHR < ACCIDATA.Capacity.hh Then
                    Beep()
                    mess = "送風量で決定した形番では能力不足です。"
                    lblErrMessage.Text = mess
                End If

            ElseIf Reason = -1 Then

                ' For Reason -1 only this warning is added, and the tab refresh below still runs.
                mess = "形番が選択できませんでした。条件を修正してください。"

                Beep()
                lblErrMessage.Text = mess

            End If
            'データ設定
            Call DispTab4C(ACCIDATA, ACCD)

            'm 97/11/07
            Call DispTab5C(ACCIDATA)
        End If

        ' The exit trace records the return code.
        Call AppMain.GBLDebugTrace.ZZExit("EDTACC1 " & CStr(EDTACC1))

    End Function
    ''' <summary>
    ''' Works mostly from form-level results (SHFc, dtcr, SRDBc, SRXc, dxc, SHFh, dth, dthr,
    ''' RoomBuf, RoomNum); the parameter supplies only Cdt.
    ''' </summary>
    Private Sub DispVENT(ByRef ACUIDATA As typAcu.ACUInformRec)

        Call AppMain.GBLDebugTrace.ZZEnt("DispVENT")

        Dim strRatio As String
        Dim Total As Single
        Dim RATE As Single

        Dim ans As Short
        Dim s As Short
        Dim Drawflg As Short
        Dim i As Short
        Dim cnt As Integer

        Dim j As Short
        Dim bef As Short
        Dim Str As String

        FrmActivateFlag = 0

        'm 96/02/29
        lblErrMessage.Text = ""


        '//// 冷房時送風量計算表示(p3  4-5行目)
        '////////////////////////////////////////
        'm 97/08/21
        'i 97/06/09
        If gblAce.GBL_KEITOU.Syukei <> 20101 And ACUDATA.Capacity.KeisanKubun <> 3 Then

            ' This block is skipped for Syukei 20101, or when the form-level ACUDATA (not the
            ' parameter) has KeisanKubun 3, which leaves these labels and the warning untouched.
            lblSHF(0).Text = Strf_.Strf(SHFc, 5, 3)
            lblSAdt(0).Text = Strf_.Strf(ACUIDATA.AirPicture.Cdt, 4, 1)
            lblSAdt(2).Text = Strf_.Strf(dtcr, 4, 1)
            ' CalDBXs receives the coil outlet dry bulb SRDBc - dtcr and returns Total; a coil
            ' exit value SRXc - dxc above Total triggers the warning below.
            Call Aircd.CalDBXs(SRDBc - dtcr, Total)
            If SRXc - dxc > Total Then
                Drawflg = 1
                Beep()
                'm 95/12/06 8行
                strRatio = "送風量が少なすぎるためコイル出口状態点がＲＨ１００％を超えています。"

                lblErrMessage.Text = strRatio
            End If

        End If

        '//// 暖房時送風量計算表示(p4  4行目)
        '////////////////////////////////////////
        lblSHF(1).Text = Strf_.Strf(SHFh, 5, 3)
        'm 97/09/05
        lblSAdt(1).Text = Strf_.Strf(dth, 4, 1)
        lblSAdt(3).Text = Strf_.Strf(dthr, 4, 1)

        '--- m 96/03/15
        ans = 1
        '-----

        '//// 決定風量及び換気回数等の表示
        '////////////////////////////////////////

        '///// 冷房負荷を満足しているかどうかで表示色を設定

        '// 決定風量2
        Call DispVentTotal()

        ' A zero Qrc gives a ratio of 0 instead of a division by zero, and 0 is then highlighted
        ' because it is below 100.
        If RoomBuf(0).ACV.Qrc = 0 Then
            RATE = 0
        Else
            RATE = RoomBuf(0).ACV.Qr / RoomBuf(0).ACV.Qrc * 100
        End If
        '-- m 97/08/26
        RATE = Round.AROUND(RATE, 10)

        ' Only 100 to 120 inclusive keeps the form background; for example, Qr 1150 over Qrc 1000
        ' gives 115 (normal), while 1300 gives 130 (yellow).
        If RATE > 120 Or RATE < 100 Then
            cptFuuRyouHi.BackColor = Color.FromArgb(255, 255, 0)
        Else
            cptFuuRyouHi.BackColor = Me.BackColor
        End If
        Str = Strf_.Strf(RATE, 5, 1)

        cptFuuRyouHi.Text = "（決定風量と冷房決定風量の比＝" & Str & "％）"

        '//// 選定用室内機風量と室負荷の表示
        '////////////////////////////////////
        s = ans
        spdSoufuu.SuspendLayout()
        i = 0
        ' When the row count changes, the old count is kept in cnt and i is set to 1, so
        ' RemoveVentTable runs after layout resumes.
        If spdSoufuu_Sheet1.RowCount <> RoomNum Then
            cnt = spdSoufuu_Sheet1.RowCount
            i = 1
            spdSoufuu_Sheet1.RowCount = RoomNum
        Else
            cnt = spdSoufuu_Sheet1.RowCount
        End If

        'm 97/09/08  オペレーティングシステムのメモリ不足のエラーをなくす。
        If RoomNum > cnt Then
            ' Added rows, starting one row before the old end, get columns 0-6 and 9 read-only and
            ' 7, 8 and 10 editable; for Syukei 20103 or a gblIsPacGaichoKi system those three are
            ' locked too.
            For j = cnt - 1 To RoomNum - 1
                spdSoufuu_Sheet1.Cells(j, 0).Locked = True
                spdSoufuu_Sheet1.Cells(j, 1).Locked = True
                spdSoufuu_Sheet1.Cells(j, 2).Locked = True
                spdSoufuu_Sheet1.Cells(j, 3).Locked = True
                spdSoufuu_Sheet1.Cells(j, 4).Locked = True
                spdSoufuu_Sheet1.Cells(j, 5).Locked = True
                spdSoufuu_Sheet1.Cells(j, 6).Locked = True
                spdSoufuu_Sheet1.Cells(j, 7).Locked = False
                spdSoufuu_Sheet1.Cells(j, 8).Locked = False
                spdSoufuu_Sheet1.Cells(j, 9).Locked = True
                'i 95/10/17
                spdSoufuu_Sheet1.Cells(j, 10).Locked = False
                If gblAce.GBL_KEITOU.Syukei = 20103 Or typAck.gblIsPacGaichoKi(gblAce.GBL_KEITOU) Then
                    spdSoufuu_Sheet1.Cells(j, 7).Locked = True
                    spdSoufuu_Sheet1.Cells(j, 8).Locked = True
                    spdSoufuu_Sheet1.Cells(j, 10).Locked = True
                End If
            Next
        End If

        ' Room j fills sheet row j-1, because RoomBuf(0) holds the totals used above.
        For j = 1 To RoomNum
            ' 室選定用の表、書式設定
            'm 97/09/01
            Str = RoomBuf(j).Kai & vbTab & RoomBuf(j).Kigou & vbTab & _
                  Strf_.strform(RoomBuf(j).ACV.qv, 8, 0) & vbTab & Strf_.strform(RoomBuf(j).ACV.V1, 6, 0) & vbTab & _
                  Strf_.strform(RoomBuf(j).ACV.VNum, 2, 0) & vbTab & Strf_.strform(RoomBuf(j).OAV, 6, 0) & vbTab & _
                  Strf_.strform(RoomBuf(j).ACV.Qrc, 8, 0)
            Str = Str & vbTab & Strf_.strform(RoomBuf(j).ACV.dth, 5, 1) & vbTab & Strf_.strform(RoomBuf(j).ACV.Qrh, 8, 0) & _
                  vbTab & Strf_.strform(RoomBuf(j).ACV.Qr, 9, 0) & _
                  vbTab & mcGetKankiKaisu(RoomBuf(j).ACV.Qr, RoomBuf(j).Youseki)
            ' One clip call fills columns 0-10 from the tab-separated string: Kai, Kigou, qv, V1,
            ' VNum, OAV, Qrc, dth, Qrh, Qr and the air change rate computed from Qr and Youseki.
            Call AppUtilForDotNet.setSPDClip(spdSoufuu_Sheet1, j - 1, 0, 1, 11, Str)

            ' Column 9 (Qr) turns red when it is below the cooling requirement Qrc.
            If RoomBuf(j).ACV.Qr < RoomBuf(j).ACV.Qrc Then
                spdSoufuu_Sheet1.Cells(j - 1, 9).ForeColor = System.Drawing.Color.FromArgb(255, 0, 0)
            Else
                spdSoufuu_Sheet1.Cells(j - 1, 9).ForeColor = Me.ForeColor
            End If
            ' mq picks the blue column: 1 gives column 2 (qv), 2 gives column 3 (V1), 3 gives
            ' column 5 (OAV); columns 2-5 are reset first so an earlier highlight is cleared.
            Select Case RoomBuf(j).mq
                Case 1
                    bef = 3
                Case 2
                    bef = 4
                Case 3
                    bef = 6
            End Select
            spdSoufuu_Sheet1.Cells(j - 1, 2, j - 1, 5).ForeColor = Me.ForeColor
            spdSoufuu_Sheet1.Cells(j - 1, bef - 1).ForeColor = System.Drawing.Color.FromArgb(0, 0, 255)
            'i 95/10/13
            If RoomBuf(j).KeisanKubun = 2 Then
                ' Rows with KeisanKubun 2 also lock column 7, whatever the added-row loop set.
                spdSoufuu_Sheet1.Cells(j - 1, 7).Locked = True
            End If

        Next j
        spdSoufuu.ResumeLayout()
        If i = 1 Then
            Call RemoveVentTable()
        End If

        ' The flag returns to 1 only after the grid and labels are fully written.
        FrmActivateFlag = 1

        Call AppMain.GBLDebugTrace.ZZExit("DispVENT")

    End Sub

End Class
