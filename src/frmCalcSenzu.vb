' Runs a humidity calculator window: values typed into vaSpread1 are clamped and completed, and
' the derived results are written to vaSpread2. FormLoad must be called before use; it scales the
' form for DPI once and draws the unit label into a bitmap. picUNIT_Paint copies that bitmap to
' the screen, and Disposed frees it. All calculation happens in vaSpread1_Change, which reads row
' 0 of vaSpread1 and writes row 0 of vaSpread2.
Imports FarPoint.Win.Spread
Friend Class frmCalcSenzu
    Inherits System.Windows.Forms.Form

    '↓2015/05/30 追加 VS2013対応 ----------------------------------------------------
    Dim PVT_bmp As System.Drawing.Bitmap    'buf for Picturebox
    ''' <summary>
    ''' Set after the first DPI resize, so repeated FormLoad calls skip rescaling the form.
    ''' </summary>
    Dim PVTDPIResize As Boolean = False     'DPIリサイズフラグ
    '↑2015/05/30 追加 ---------------------------------------------------------------

#Region " Windows フォーム デザイナで生成されたコード "

    Private Sub cmdCLOSE_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCLOSE.Click
        Me.Close()

    End Sub

    Public Sub FormLoad()
        '↓2015/05/30 追加 VS2013対応 ----------------------------------------------------
        If Not PVTDPIResize Then
            Call DPIUtil.AllResizeByDPI(Me, True)
            PVTDPIResize = True
        End If
        '----ピクチャボックス用バッファのためにbitmap使用
        If PVT_bmp IsNot Nothing Then PVT_bmp.Dispose()
        ' The buffer is sized after the DPI resize, so it matches picUNIT's scaled size; any
        ' earlier buffer is disposed just above.
        PVT_bmp = New System.Drawing.Bitmap(picUNIT.Width, picUNIT.Height)
        Dim g As Graphics = Graphics.FromImage(PVT_bmp)
        Dim fnt As New Font("ＭＳ Ｐゴシック", 10)
        SmartPrint_.SmartPrint("[m^3@/kg]", picUNIT, g, fnt, 5)
        fnt.Dispose()
        picUNIT.BorderStyle = BorderStyle.None

        picUNIT.BringToFront()
        g.Dispose()
        ' Invalidate raises picUNIT_Paint, which draws the buffer just filled; without it the
        ' label stays blank until something else repaints.
        picUNIT.Invalidate()

        '↑2015/05/30 追加 ---------------------------------------------------------------

        Call setSPDDefaultCursor(vaSpread1)         'UPGRADE_WARNING: オブジェクト vaSpread1 の既定プロパティを解決できませんでした。
        Call setSPDDefaultCursor(vaSpread2)         'UPGRADE_WARNING: オブジェクト vaSpread2 の既定プロパティを解決できませんでした。
        Call setSPDInputMap(vaSpread1)          'UPGRADE_WARNING: オブジェクト vaSpread1 の既定プロパティを解決できませんでした。

        Call setSPDInputMapReturn(vaSpread1)    'UPGRADE_WARNING: オブジェクト vaSpread1 の既定プロパティを解決できませんでした。

        'UPGRADE_WARNING: オブジェクト Me の既定プロパティを解決できませんでした。
        Call spdInitFor5_0J(Me, Me.Name)
        'UPGRADE_WARNING: オブジェクト vaSpread1 の既定プロパティを解決できませんでした。
        vaSpread1.RetainSelectionBlock = False

    End Sub

    Private Sub vaSpread1_Change(ByVal sender As Object, ByVal eventArgs As FarPoint.Win.Spread.ChangeEventArgs) Handles vaSpread1.Change
        ' tdb is reused: the final CalxRHDB call overwrites it, so it holds the input value only
        ' until then.
        Dim tdb, rh, x00, twb As Single
        Dim hx, v As Single
        Dim flg As Boolean
        Dim WK_text As String

        WK_text = vaSpread1_Sheet1.Cells(0, 0).Text
        tdb = CSng(Strf_.ChgVal(WK_text))
        WK_text = vaSpread1_Sheet1.Cells(0, 1).Text
        rh = CSng(Strf_.ChgVal(WK_text))
        WK_text = vaSpread1_Sheet1.Cells(0, 2).Text
        x00 = CSng(Strf_.ChgVal(WK_text))

        ' Only the edited column is clamped and reformatted. For example, tdb 60 becomes 50 and
        ' shows with one decimal; x00 0.25 becomes 0.1 and shows with four decimals.
        Select Case eventArgs.Column
            Case 0 'tdb
                If tdb < -30 Then tdb = -30
                If tdb > 50 Then tdb = 50
                vaSpread1_Sheet1.Cells(0, 0).Text = Strf_.strform(tdb, 7, 1)

            Case 1 'rh
                If rh < 0 Then rh = 0
                If rh > 100 Then rh = 100
                vaSpread1_Sheet1.Cells(0, 1).Text = Strf_.strform(rh, 7, 1)

            Case 2 'x00
                If x00 < 0 Then x00 = 0
                If x00 > 0.1 Then x00 = 0.1
                vaSpread1_Sheet1.Cells(0, 2).Text = Strf_.strform(x00, 7, 4)
        End Select

        '--- 追加 10/7
        Select Case eventArgs.Column
            ' The column edited decides which value is recomputed: editing tdb or rh rewrites x00,
            ' and editing x00 rewrites rh.
            Case 0, 1
                '   乾球温度、相対湿度　固定
                Call CalRHx(tdb, rh, x00)
                x00 = Round.AROUND(x00, 10000.0)
                vaSpread1_Sheet1.Cells(0, 2).Text = Strf_.strform(x00, 7, 4)
            Case 2
                '   乾球温度、絶対湿度　固定
                Call Cal_RHx(tdb, x00, rh)
                vaSpread1_Sheet1.Cells(0, 1).Text = Strf_.strform(rh, 7, 1)
                vaSpread1_Sheet1.Cells(0, 2).Text = Strf_.strform(x00, 7, 4)
        End Select

        ' At rh exactly 100 the result is tdb itself, with no call. Otherwise the cell is written
        ' only when CalxWB returns True, so a False leaves the old value showing.
        If rh = 100 Then
            twb = tdb
            flg = True
        Else
            flg = CalxWB(tdb, x00, twb)
        End If
        If flg = True Then
            vaSpread2_Sheet1.Cells(0, 0).Text = Strf_.strform(twb, 7, 1)
        End If

        Call CalENTAL(tdb, x00, hx)
        vaSpread2_Sheet1.Cells(0, 1).Text = Strf_.strform(hx, 7, 1)
        Call CalV(tdb, x00, v)
        vaSpread2_Sheet1.Cells(0, 3).Text = Strf_.strform(v, 7, 3)

        ' This call runs last because it overwrites tdb. At rh 100 it is skipped, so column 2
        ' shows the input tdb.
        If rh <> 100 Then
            Call CalxRHDB(x00, 100.0#, tdb)
        End If
        vaSpread2_Sheet1.Cells(0, 2).Text = Strf_.strform(tdb, 7, 1)

    End Sub

    Private Sub vaSpread1_EditModeOff(ByVal sender As Object, ByVal eventArgs As System.EventArgs) Handles vaSpread1.EditModeOff
        Me.vaSpread1.ImeMode = System.Windows.Forms.ImeMode.Off
    End Sub

    Private Sub vaSpread1_EditModeOn(ByVal sender As Object, ByVal eventArgs As System.EventArgs) Handles vaSpread1.EditModeOn
        ' While a cell is being edited, input goes to its editing control, so the IME is switched
        ' off there as well as on the grid.
        Me.vaSpread1.EditingControl.ImeMode = System.Windows.Forms.ImeMode.Off
    End Sub

    Private Sub vaSpread1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles vaSpread1.GotFocus
        vaSpread1.ImeMode = System.Windows.Forms.ImeMode.Off
    End Sub

    Private Sub vaSpread1_LeaveCell(ByVal sender As Object, ByVal eventArgs As FarPoint.Win.Spread.LeaveCellEventArgs) Handles vaSpread1.LeaveCell
        Me.vaSpread1.ImeMode = System.Windows.Forms.ImeMode.Off
    End Sub

    Private Sub picUNIT_Paint(ByVal sender As Object, ByVal eventArgs As System.Windows.Forms.PaintEventArgs) Handles picUNIT.Paint
        '↓2015/05/30 追加 VS2013対応 ----------------------------------------------------
        If PVT_bmp IsNot Nothing Then
            ' Drawn only once FormLoad has created the buffer; before that the box stays empty.
            eventArgs.Graphics.DrawImage(PVT_bmp, 0, 0, PVT_bmp.Width, PVT_bmp.Height)
        End If
        '↑2015/05/30 追加 ----------------------------------------------------------------
    End Sub

    Private Sub frmCalcSenzu_FormClosed(ByVal sender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

    End Sub

    Private Sub frmCalcSenzu_Disposed(ByVal sender As Object, ByVal eventArgs As System.EventArgs) Handles Me.Disposed
        If PVT_bmp IsNot Nothing Then
            ' The buffer is freed when the form is disposed. Setting it to Nothing makes any later
            ' Paint skip drawing.
            PVT_bmp.Dispose()
            PVT_bmp = Nothing
        End If
    End Sub

    Private Sub frmCalcSenzu_Shown(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Shown
        ' Shown runs after the form is visible, so focus lands on the input grid.
        vaSpread1.Focus()

    End Sub
#End Region

End Class
