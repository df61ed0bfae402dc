' Draws a psychrometric chart for the multi-SDU edit form and reads the form's SDU work record.
' The chart goes either into this form's picture box or, unscaled, into a separate enlarged chart
' form. Draw空気線図 builds a fresh bitmap and sets up the Ental drawing state before drawing base
' lines. It then calls PLOTSENZU, which fills the status bar and calls PlotSenzuSub once for
' cooling (kind 1) and/or once for heating (kind 2). PlotSenzuSub joins the ten state points with
' segments taken from a connection table and marks them with numbered circles. ReadSDUrec and
' mblIsSDUChildRoom look up the current system by DiscrimNo, in the work file and in the loaded
' system list respectively.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility
Imports Hos.CnDraw
Imports System.Math
Imports Microsoft.VisualBasic.FileIO
Partial Friend Class frmMSDU
	Inherits System.Windows.Forms.Form
	'マルチSDU機器編集フォーム     (frmMSDU.frm)
	'   AirCnd V4.0   '98/10/23  Copy from frmMCDU, frmDdc
	
	'概略計算結線テーブル
	
	
	Public WithEvents Picture1 As System.Windows.Forms.PictureBox
	
	''' <summary>
	''' Only the discrim number and the two ventilation factors are set; every other field keeps
	''' whatever the caller passed in.
	''' </summary>
	Private Sub InitDCUrec(ByRef DCUIDATA As TypAcdcu.DCUInformRec)
		'DCUIDATA割当て変数
		
		DCUIDATA.DiscrimNo = gblAce.GBL_KEITOU.DiscrimNo
		DCUIDATA.Ventirate.Kashikou = 1
		DCUIDATA.Ventirate.Kashitsu = 1
	End Sub
	
	'-------------------------------------------------------------
	'機能：空気線図の描画（基線・状態点）
	'引数：描画フォーム（Me または frmMSenzu）
	'戻値：0
	'-------------------------------------------------------------
	Private Function Draw空気線図(ByRef frm As Object) As Short
		Dim bmp As System.Drawing.Bitmap
		Dim scl As Single
		Dim i As Short

		GBLDebugTrace.ZZEnt("Draw空気線図")
		Draw空気線図 = 0

		' 画面内の線図は PVT_Zoom，拡大線図（frmMSenzu）は等倍で，大きさは画面内の線図の 1/PVT_Zoom
		If frm Is Me Then
			' Example: with Picture1 at 600x400 and PVT_Zoom = 2, the in-form chart draws at scale
			' 2, while the other form's picture box is resized to 300x200 and drawn at scale 1.
			scl = PVT_Zoom
		Else
			scl = 1
			frm.Picture1.Size = New System.Drawing.Size(CInt(Picture1.Width / PVT_Zoom), CInt(Picture1.Height / PVT_Zoom))
		End If
		' The bitmap size is read after the resize above, so for the enlarged form it matches the
		' new box size.
		bmp = New System.Drawing.Bitmap(CInt(frm.Picture1.ClientRectangle.Width), CInt(frm.Picture1.ClientRectangle.Height))
		PVTGraphics = System.Drawing.Graphics.FromImage(bmp)
		PVTGraphics.Clear(System.Drawing.Color.White)

		' 文字バッファは X = -1 が空き
		For i = 0 To 100
			' A label-buffer slot with X = -1 counts as free; all 101 slots are cleared before the
			' buffer is handed to Ental, so no labels carry over from the previous drawing.
			EntalBuf(i).X = -1
		Next i
		Call Ental.BufCopy(EntalBuf)
		Call Ental.SetDrawForm(frm)
		Call Ental.kindCopy(frm)
		Call Ental.Read_SteamRec()
		' The same scl is given to the screen parameters, the plot scale and the base-line call,
		' so all three agree on one scale.
		Call SetWin.SetSenzScrPara(scl)
		Call Ental.gSetPlotScale(frm, PVTGraphics, scl)
		If frm Is Me Then
			Call Ental.drawSenzuBaseLine(PVTGraphics, scl, SDUDATA.Ventirate.Kashitsu, SDUDATA.Capacity.KeisanKubun, False, True)
		Else
			Call Ental.drawSenzuBaselineM(PVTGraphics, scl, SDUDATA.Ventirate.Kashitsu, SDUDATA.Capacity.KeisanKubun, False, True)
		End If

		'状態点
		Call PLOTSENZU(frm, AirCond, AcuForm)

		If frm Is Me Then
			' PVTGraphics stays bound to this bitmap, so PlotSenzuSub and DispTab1 draw onto
			' whichever bitmap was just stored.
			PVT_bmp1 = bmp
		Else
			PVT_bmp2 = bmp
			'状態点の表
			If GBL_KEITOU.Syukei <> 20101 And SDUDATA.Capacity.KeisanKubun <> 3 Then
				' The cooling table is skipped when Syukei is 20101 or KeisanKubun is 3; the
				' heating table is always drawn on the enlarged form.
				Call DispTab1(frm, AirCond, AcuForm, 1)
			End If
			Call DispTab1(frm, AirCond, AcuForm, 2)
		End If
		frm.Picture1.Visible = True
		frm.Picture1.Invalidate()

		GBLDebugTrace.ZZExit("Draw空気線図")
	End Function

	Public Sub PLOTSENZU(ByRef frm As Object, ByRef AirCond As typAcu.AirState(,), ByRef AcuForm As Short())
        '概略計算断面図プロット

        Call AppMain.GBLDebugTrace.ZZEnt("PLOTSENZU")
		
        ' frm is ByRef, so when the passed form has this form's name the caller's variable is also
        ' switched to Me.
        If frm.Name = THIS_FORM_NAME Then
            frm = Me
        End If
        With frm.stbAirCond.Items
            .Item(3).Text = Strf_.Strf(dthr, 4, 1) & "℃"

            If gblAce.GBL_KEITOU.Syukei <> 20101 And SDUDATA.Capacity.KeisanKubun <> 3 Then
                .Item(1).Text = Strf_.Strf(dtcr, 4, 1) & "℃"
                ' Maxqn values 1 to 4 map to the 9, 12, 14 and 16 o'clock labels; any other value
                ' leaves item 5 unchanged.
                Select Case Maxqn
                    Case 1
                        .Item(5).Text = "９時"
                    Case 2
                        .Item(5).Text = "１２時"
                    Case 3
                        .Item(5).Text = "１４時"
                    Case 4
                        .Item(5).Text = "１６時"
                End Select
            End If
        End With

        Call Refresh()
		
		Dim intKBN As Short

        With SDUDATA.Capacity
            intKBN = .KeisanKubun
		End With
        ' Cooling is plotted when Syukei is not 20101 and KeisanKubun is 1 or 2. Heating is
        ' plotted when Syukei is 20101 or KeisanKubun is 1 or 3. Example: KeisanKubun 1 with
        ' another Syukei plots both; KeisanKubun 2 plots cooling only.
        If gblAce.GBL_KEITOU.Syukei <> 20101 And (intKBN = 1 Or intKBN = 2) Then
            Call PlotSenzuSub(frm, AirCond, AcuForm, 1)
        End If
        If gblAce.GBL_KEITOU.Syukei = 20101 Or (intKBN = 1 Or intKBN = 3) Then
            Call PlotSenzuSub(frm, AirCond, AcuForm, 2)
        End If
		
        Call AppMain.GBLDebugTrace.ZZExit("PLOTSENZU")
	End Sub
	
	''' <summary>
	''' Arrays are indexed 1 to 10, one entry per state point; index 0 is never used.
	''' </summary>
	Private Sub PlotSenzuSub(ByRef frm As Object, ByRef AirCond As typAcu.AirState(,), ByRef AcuForm As Short(), ByRef kind As Short)
        Dim j As Short
		Dim x(10) As Single
		Dim y(10) As Single
		Dim si(10) As Integer
		Dim ei(10) As Integer
		Dim stt(10) As String
		Dim rankOrder(10) As Short
        Call AppMain.GBLDebugTrace.ZZEnt("PlotSenzuSub")

        Dim fnt As New System.Drawing.Font("ＭＳ ゴシック", 10)
		Dim TEXTsize As SizeF
		' Half the height of one digit in this font (Dy) is used to centre the label text inside
		' its circle.
		TEXTsize = PVTGraphics.MeasureString("9", fnt)
		Dim TEXTheight As Single
		TEXTheight = TEXTsize.Height
		Dim Dy As Single
		Dy = TEXTheight / 2
		Dim i As Short
        ' rankOrder starts as the identity order and stt holds the labels "1" to "10", so point i
        ' is drawn and labelled as i.
        For i = 1 To 10
            rankOrder(i) = i
            stt(i) = CStr(i)
        Next
        Dim airx, airh As Double
        For i = 1 To 10
            ' X and h are copied out so AirCond itself is not passed to CalENTAL; the pair, with
            ' the temperature, is then converted to screen coordinates x(i), y(i).
            airx = AirCond(i, kind).X
            airh = AirCond(i, kind).h
            Call CalENTAL(AirCond(i, kind).t, airx, airh)
            Call AirToScr(airx, airh, x(i), y(i))
        Next
        Dim syu As Short = AcuForm(kind)
		Dim MinCd, C1 As System.Drawing.Color
        Dim bIsGaichoki As Boolean = typAck.gblIsPacGaichoKi(gblAce.GBL_KEITOU)
        If kind = 1 Then
            ' The connection-table key depends only on the last four digits of the form code.
            ' Example: 11002 Mod 10000 = 1002 selects SENZUC1002. Both arms of each inner If pass
            ' the same key, and an unmatched remainder leaves j at 0.
            Select Case syu Mod 10000
                Case 1, 3      'S-3H-2
                    If gblAce.GBL_KEITOU.Syukei = 20103 Or bIsGaichoki Then
                        Call SearchKessen("SENZUC1", j)
                    Else
                        Call SearchKessen("SENZUC1", j)
                    End If
                Case 2        'S-3H-4
                    If gblAce.GBL_KEITOU.Syukei = 20103 Or bIsGaichoki Then
                        Call SearchKessen("SENZUC2", j)
                    Else
                        Call SearchKessen("SENZUC2", j)
                    End If
                Case 1001, 1003
                    If gblAce.GBL_KEITOU.Syukei = 20103 Or bIsGaichoki Then
                        Call SearchKessen("SENZUC1001", j)
                    Else
                        Call SearchKessen("SENZUC1001", j)
                    End If
                Case 1002
                    If gblAce.GBL_KEITOU.Syukei = 20103 Or bIsGaichoki Then
                        Call SearchKessen("SENZUC1002", j)
                    Else
                        Call SearchKessen("SENZUC1002", j)
                    End If
            End Select
            MinCd = System.Drawing.Color.FromArgb(0, 0, 255)
            C1 = System.Drawing.Color.FromArgb(0, 0, 200)
        Else
            Select Case syu Mod 10000
                Case 1, 2, 3           'S-40H-1
                    If gblAce.GBL_KEITOU.Syukei = 20103 Or bIsGaichoki Then
                        Call SearchKessen("SENZUH1", j)
                    Else
                        Call SearchKessen("SENZUH1", j)
                    End If
                Case 1001, 1002, 1003           'S-40H-1
                    If gblAce.GBL_KEITOU.Syukei = 20103 Or bIsGaichoki Then
                        Call SearchKessen("SENZUH1001", j)
                    Else
                        Call SearchKessen("SENZUH1001", j)
                    End If
                Case 2001, 2002, 2003           'S-40H-1
                    If gblAce.GBL_KEITOU.Syukei = 20103 Or bIsGaichoki Then
                        Call SearchKessen("SENZUH2001", j)
                    Else
                        Call SearchKessen("SENZUH2001", j)
                    End If
            End Select
            MinCd = System.Drawing.Color.FromArgb(255, 0, 0)
            C1 = System.Drawing.Color.FromArgb(200, 0, 0)
        End If
		
        Dim TotalCapa As Integer = SDUDATA.Ventirate.OAtot
        ' The table row is a delimited list: field 1 is the number of points to mark (peak), field
        ' 2 the segment count, then start/end point pairs. Segment n uses fields 2n+1 and 2n+2, so
        ' segment 2 reads fields 5 and 6.
        Dim strKessen As String = Kessen(j, 1)
        Dim peak As Short
        peak = CShort(Val(MidDelim(strKessen, 1)))
        Dim stn As Short = CShort(Val(MidDelim(strKessen, 2)))
        Dim pen As New System.Drawing.Pen(C1, 2)

        Dim n As Short
		For n = 1 To stn
			
			' And binds tighter than Or here. From segment 4 (cooling) or 5 (heating) onward, the
			' pen is a thin dashed one and stays so for the rest of the loop.
			If kind = 1 And n = 4 Or kind = 2 And n = 5 Then
                pen.Dispose()
                pen = New System.Drawing.Pen(C1, 1)
                pen.DashStyle = System.Drawing.Drawing2D.DashStyle.Dash
            End If
            si(n) = Val(MidDelim(strKessen, (n - 1) * 2 + 3))
            ei(n) = Val(MidDelim(strKessen, (n - 1) * 2 + 4))
            '内機容量が０（ＯＡタイプ＝ロスナイ）の場合は、内部配管をスキップする
            If TotalCapa = 0 Then
                ' With no indoor capacity, any segment that starts or ends at point 2 is left out.
                If si(n) = 2 Or ei(n) = 2 Then
                    GoTo Nxt_n
                End If
            End If
	
            ' OutKind 1 and 2 draw alike; any other value draws no segments.
            If frm.OutKind = 1 Then
                Call LineDraw(pen, x(si(n)), y(si(n)), x(ei(n)), y(ei(n)))
            ElseIf frm.OutKind = 2 Then
                Call LineDraw(pen, x(si(n)), y(si(n)), x(ei(n)), y(ei(n)))
            End If
			Picture1.Invalidate()
	Nxt_n: 
        Next
        ' Lets pending window messages, including the repaint requested above, run before the
        ' points are drawn.
        System.Windows.Forms.Application.DoEvents()

        Dim xm, ym As Single
		Dim cr As Single
		xm = 0
		ym = 0
		Dim ich As Short
		' The label centre is x(1) horizontally and the mean y of the first peak points
		' vertically.
		For n = 1 To peak
			ich = rankOrder(n)
			ym = ym + y(ich)
		Next 
        xm = x(1)
		ym = ym / peak
		'どうも中心点がＬ形配管を使っている場合に一ヶ所になりづらい。
		'やはり一番端のドレンタン座標を中心にする必要がある様だ（あとから追加する）
		
        Dim dr As Single
        Dim aa As String
        ' Points are filled from the highest index down. Point "3" is skipped for Syukei 20103 or
        ' a bIsGaichoki system, and point 2 is skipped when OAtot is zero, matching the segment
        ' filter above.
        For n = peak To 1 Step -1
			ich = rankOrder(n)
            aa = VB.Left(stt(ich), 2)
            If (gblAce.GBL_KEITOU.Syukei = 20103 Or bIsGaichoki) And aa = "3" Then
                GoTo NEXT_N2
            End If
            If TotalCapa = 0 Then
                If CDbl(Val(aa)) = 2 Then GoTo NEXT_N2
            End If
            pen.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
            pen.Color = C1
            Dim fillBrush As New SolidBrush(C1)
            Call EllipseFill(fillBrush, x(ich) - 4, y(ich) + 4, 8, 8)
            fillBrush.Dispose()
NEXT_N2:
        Next 

        Dim px, py As Single
        Dim cx, cy As Single
        Dim kch As Short
		For n = peak To 1 Step -1
			ich = rankOrder(n)
            aa = VB.Left(stt(ich), 2)
            If (gblAce.GBL_KEITOU.Syukei = 20103 Or bIsGaichoki) And aa = "3" Then
                GoTo NEXT_N4
            End If
            If TotalCapa = 0 Then
                If CDbl(Val(aa)) = 2 Then GoTo NEXT_N4
            End If
            ' Each label is pushed outward along the unit vector from the centre to its point, or
            ' straight along +y if the point sits on the centre. Example: offset (30, 40) gives dr
            ' = 50 and direction (0.6, 0.8); with TEXTheight 15 the label lands 18 units away at
            ' (x+10.8, y+14.4).
            px = x(ich) - xm
            py = y(ich) - ym
            If px = 0 And py = 0 Then
                px = 0: py = 1
            Else
                dr = Sqrt(px ^ 2 + py ^ 2)
                px = px / dr
                py = py / dr
            End If
            cr = 1.2
            If kind = 2 And InStr(stt(ich), "’") > 0 Then
                cx = x(ich) + TEXTheight * cr + px * TEXTheight * cr
            Else
                cx = x(ich) + px * TEXTheight * cr
            End If
            cy = y(ich) + py * TEXTheight * cr

			'他エンタルとの円がぶつかる場合 cr+3
            cr = (TEXTheight + 2) / 2
            Dim k As Short
            ' Whenever any marked point, the own point included, lies within cr+3 of the label
            ' centre, the direction is stretched to (1.5px, 0.5py), renormalised, and the label is
            ' moved to distance cr from its point. Example: (0.6, 0.8) becomes (0.9, 0.4), then
            ' about (0.914, 0.406). Each hit turns it further toward the x axis.
            For k = 1 To peak
                kch = rankOrder(k)
                Dim dx, dy2 As Single
                dx = x(kch) - cx
                dy2 = y(kch) - cy
                dr = Sqrt(dx ^ 2 + dy2 ^ 2)
                If cr + 3 > dr Then
                    px = CSng(px * 1.5)
                    py = CSng(py * 0.5)
                    dr = Sqrt(px ^ 2 + py ^ 2)
                    px = px / dr
                    py = py / dr
                    cx = x(ich) + px * cr
                    cy = y(ich) + py * cr
                End If
            Next 
            ' A white disk of radius cr+3 blanks lines and dots under the label; the number is
            ' printed on it and ringed at radius cr+2 in the picture box's fore colour.
            Call EllipseFill(System.Drawing.Brushes.White, cx - (cr + 3), cy + (cr + 3), (cr + 3) * 2, (cr + 3) * 2)
            If InStr(stt(ich), "’") > 0 Then
                Call PrintString(PVTGraphics, "’", 0, cx - 1 + Dy / 1.2, cy - 2, 1.2, 1.8, 0, 1, 0)
            End If
            Call PrintString(PVTGraphics, aa, 0, cx - 1 - Dy / 2.2, cy - 2, 1, 1, 0, 1, 1)
            pen.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
            pen.Width = 1
            pen.Color = frm.Picture1.foreColor
            Call EllipseDraw(pen, cx - (cr + 2), cy + (cr + 2), (cr + 2) * 2, (cr + 2) * 2)

NEXT_N4:
        Next 
        pen.Dispose()
        fnt.Dispose()
        Call AppMain.GBLDebugTrace.ZZExit("PlotSenzuSub")
	End Sub
	
	''' <summary>
	''' Returns 0 when the file opened, or -1 when it could not be opened. SDUREC receives the
	''' matching record number or the slot to write a new one to, and LastCond is 1 only when no
	''' match was found.
	''' </summary>
	Private Function ReadSDUrec(ByRef SDUIDATA As TypAcsdu.SDUInformRec, ByRef SDUREC As Short, ByRef LastCond As Short) As Short
        On Error GoTo ReadSDUrecErr

        Call AppMain.GBLDebugTrace.ZZEnt("ReadSDUrec")

        Dim CdtBuf As TypAcsdu.SDUInformRec
		Dim BufferMaxRecNumber As Short
		Dim i As Short
		Dim NextSpaceREC As Short
		Dim iMax As Short

		BufferMaxRecNumber = 0
		LastCond = 0
        Dim FileN As Short = FILOPEN.FileOpenMan(gblAce.GBL_WorkingDirectory & ".SDU", "RAND_RW", TypAcsdu.SDUInformRecLength)
		If FileN < 0 Then
			BufferMaxRecNumber = - 1
			GoTo FileOpenError
		End If
		
        ' Record count from file length. Example: a 5-record file gives iMax = 5.
        iMax = CShort(LOF(FileN) / TypAcsdu.SDUInformRecLength)
        SDUREC = 0
		NextSpaceREC = 0
		For i = 1 To iMax
            FileGet(FileN, SDUIDATA, i)
            If SDUIDATA.DiscrimNo = gblAce.GBL_KEITOU.DiscrimNo Then
				SDUREC = i
				Exit For
			Else
                ' Only the first free slot (DiscrimNo = -1) before a match is kept.
                If SDUIDATA.DiscrimNo = -1 And NextSpaceREC = 0 Then NextSpaceREC = i
            End If
		Next 
        FileClose(FileN)
		If SDUREC = 0 Then
            Call CdtBuf.Initialize()
            Call SelectSDUSub.IinitSDUDATA(CdtBuf)
            CdtBuf.Ventirate.Kashikou = 0
            SDUIDATA = CdtBuf.Clone()
			If NextSpaceREC = 0 Then
				' Example: with 5 records, no match and record 3 free, SDUREC is 3; with no free
				' slot it is 6, appending after the end.
				SDUREC = iMax + 1
			Else
				SDUREC = NextSpaceREC
			End If
			LastCond = 1
		End If

        ' A zero Kashikou, which every newly built record has, becomes 1 when Kashitsu is 1 and
        ' 0.4 otherwise.
        If SDUIDATA.Ventirate.Kashikou = 0 Then
            If SDUIDATA.Ventirate.Kashitsu = 1 Then
                SDUIDATA.Ventirate.Kashikou = 1
            Else
                SDUIDATA.Ventirate.Kashikou = 0.4
            End If
        End If
FileOpenError: 
		If FileN > 0 Then
            FileClose(FileN)
		End If
		ReadSDUrec = BufferMaxRecNumber

        Call AppMain.GBLDebugTrace.ZZExit("ReadSDUrec " & CStr(BufferMaxRecNumber))
        Exit Function
ReadSDUrecErr: 
		If FileN > 0 Then
            FileClose(FileN)
		End If
		BufferMaxRecNumber = - 2
        ' The error is re-raised with a file-specific message, so callers see the failure rather
        ' than a return value.
        Err.Description = FileErrorMessage(Err.Number, "作業用ファイル SDU")
        Err.Raise(Err.Number, Err.Source, Err.Description)
	End Function
	
	''' <summary>
	''' Returns False at once for 0 or for numbers whose thousands part is not 1 or 2. Example: 1005
	''' \ 1000 = 1 is searched, while 3005 is rejected.
	''' </summary>
	Private Function mblIsSDUChildRoom(ByVal plDiscrimNo As Integer) As Boolean
        'SDUDiscrimNoの親機配下にplDiscrimNoの室内機が存在するか検索する

        Dim blRet As Boolean = False
		Dim n As Integer
        Call AppMain.GBLDebugTrace.ZZEnt("mblIsSDUChildRoom")

        Dim stc As typAck.KeitouInformRec
		If plDiscrimNo = 0 Then
			GoTo ExitFunction
		End If
		If plDiscrimNo \ 1000 <> 1 And plDiscrimNo \ 1000 <> 2 Then
			GoTo ExitFunction
		End If
		
		' iRecN maps list position to SelKeitou index. A record matches only when it has a parent,
		' its DiscrimNo is plDiscrimNo, and its parent is the current system's DiscrimNo.
		For n = 1 To KeitouNum
			stc = SelKeitou(iRecN(n))
            If stc.ParentNo > 0 Then
                If stc.DiscrimNo = plDiscrimNo And stc.ParentNo = gblAce.GBL_KEITOU.DiscrimNo Then
                    blRet = True
                    Exit For
                End If
            End If
		Next 
ExitFunction: 
        mblIsSDUChildRoom = blRet
        Call AppMain.GBLDebugTrace.ZZExit("mblIsSDUChildRoom")
    End Function
End Class
