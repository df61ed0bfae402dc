' Keeps the DCU work files in step with the form's in-memory data and draws the psychrometric
' chart for the current system. WriteHEYA merges RoomBuf into the ROM work file. ReadDCUrec finds
' or allots this system's record in the DCU work file. Draw空気線図 builds a bitmap and the shared
' PVTGraphics, then runs the Ental setup and base lines before calling PLOTSENZU. PLOTSENZU fills
' the status bar and calls PlotSenzuSub once per chart kind, so PVTGraphics must exist before
' either plotting routine runs. The file routines return 0 on success or -1 when the file cannot
' be opened, and they close the file before re-raising any error.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports FarPoint.Win.Spread

Partial Friend Class frmMDCU
    Inherits System.Windows.Forms.Form

#Region "定数・変数宣言"

    ''' <summary>
    ''' Chart surface of this form; Draw空気線図 takes its size to scale the other form's picture box,
    ''' and PlotSenzuSub invalidates it after drawing each solid segment.
    ''' </summary>
    Public WithEvents Picture1 As System.Windows.Forms.PictureBox

#End Region

#Region "ＤＣＵ消費エネルギーワークファイル処理"
    ''' <summary>
    ''' Writes each room's edited values from RoomBuf(1..RoomNum) back over its own record in the
    ''' ROM work file, reading the record first so that fields not held in RoomBuf survive.
    ''' </summary>
    Private Function WriteHEYA() As Short
        Dim ii As Short = 0
        On Error GoTo ErrorHandler
        AppMain.GBLDebugTrace.ZZEnt("WriteHEYA")
        ' Opens in random read/write mode with the room record length, so FileGet/FilePut address
        ' whole records by number.
        Dim fn As Short = FILOPEN.FileOpenMan(GBL_WorkingDirectory & ".ROM", "RAND_RW", typAcr.RoomConditionRecLength)

        If fn < 0 Then
            ii = -1
        Else

            Dim totalRecord As Short = CShort(LOF(fn) / typAcr.RoomConditionRecLength)

            Dim i As Short = 0
            For i = 1 To RoomNum

                ' Clears the text fields before each read so that the previous room's strings
                ' cannot carry into this one.
                ROOMDATA.ROOM.Kai = ""
                ROOMDATA.ROOM.Kigou = ""
                ROOMDATA.ROOM.Meisyou = ""

                FileGet(fn, ROOMDATA, RoomBuf(i).RoomRecNo)
                ' The OA value from the file is saved and put back after ACN is replaced
                ' wholesale, so the file's OA wins over RoomBuf's.
                Dim nj As Integer = ROOMDATA.ACN.OA
                ROOMDATA.ACN = RoomBuf(i).ACN
                ROOMDATA.ACN.OA = nj


                ROOMDATA.ACV(0) = RoomBuf(i).ACV
                ' The second ACV slot's Qrh takes the user's input only when InpFlag is 1; any
                ' other flag stores 0.
                If RoomBuf(i).InpFlag = 1 Then
                    ROOMDATA.ACV(1).Qrh = RoomBuf(i).QrhInp
                Else
                    ROOMDATA.ACV(1).Qrh = 0
                End If
                ' Prepares the structure for writing; it is called before FilePut so that the
                ' record is written in file form.
                ROOMDATA.setDataForFilePut()
                FilePut(fn, ROOMDATA, RoomBuf(i).RoomRecNo)
            Next i

        End If


        If fn > 0 Then
            FileClose(fn)
        End If

        WriteHEYA = ii
        AppMain.GBLDebugTrace.ZZExit("WriteHEYA " & ii)
        Exit Function
' Closes the file if it is open, replaces the message with the work-file text and re-raises, so
' callers see the error rather than a return code.
ErrorHandler:
        ii = -2
        Err.Description = FILOPEN.FileErrorMessage(Err.Number, "作業用ファイル ROM")
        If fn > 0 Then FileClose(fn)
        Err.Raise(Err.Number, Err.Source, Err.Description)

    End Function
#End Region

#Region "ＤＣＵ回路情報作成"
    ''' <summary>
    ''' Sets a fresh DCU record's key to the current system and both ventilation flags to 1.
    ''' </summary>
    Private Sub InitDCUrec(ByRef DCUIDATA As TypAcdcu.DCUInformRec)

        DCUIDATA.DiscrimNo = GBL_KEITOU.DiscrimNo
        DCUIDATA.Ventirate.Kashikou = 1
        DCUIDATA.Ventirate.Kashitsu = 1

    End Sub
#End Region

#Region "専用線図表示"
    '-------------------------------------------------------------
    '機能：空気線図の描画（基線・状態点）
    '引数：描画フォーム（Me または frmMSenzu）
    '戻値：0
    '-------------------------------------------------------------
    Private Function Draw空気線図(ByRef frm As Object) As Short
        ' Renders the chart into a new bitmap and keeps it as PVT_bmp1 when drawn on this form, or
        ' as PVT_bmp2 when drawn on the enlarged form; it always returns 0.
        Dim bmp As System.Drawing.Bitmap
        Dim scl As Single
        Dim i As Short

        GBLDebugTrace.ZZEnt("Draw空気線図")
        Draw空気線図 = 0

        ' 画面内の線図は PVT_Zoom，拡大線図（frmMSenzu）は等倍で，大きさは画面内の線図の 1/PVT_Zoom
        If frm Is Me Then
            scl = PVT_Zoom
        Else
            scl = 1
            ' Example: a 600×400 Picture1 with PVT_Zoom 2 sizes the other form's picture box to
            ' 300×200 before the bitmap is sized from it.
            frm.Picture1.Size = New System.Drawing.Size(CInt(Picture1.Width / PVT_Zoom), CInt(Picture1.Height / PVT_Zoom))
        End If
        bmp = New System.Drawing.Bitmap(CInt(frm.Picture1.ClientRectangle.Width), CInt(frm.Picture1.ClientRectangle.Height))
        ' PVTGraphics is shared state; PlotSenzuSub measures and draws through it, so it must be
        ' set here before PLOTSENZU runs.
        PVTGraphics = System.Drawing.Graphics.FromImage(bmp)
        PVTGraphics.Clear(System.Drawing.Color.White)

        ' 文字バッファは X = -1 が空き
        For i = 0 To 100
            EntalBuf(i).X = -1
        Next i
        ' The Ental setup calls run in this order: buffer, target form, kind, steam table, screen
        ' parameters, then plot scale, all before any base line is drawn.
        Call Ental.BufCopy(EntalBuf)
        Call Ental.SetDrawForm(frm)
        Call Ental.kindCopy(frm)
        Call Ental.Read_SteamRec()
        Call SetWin.SetSenzScrPara(scl)
        Call Ental.gSetPlotScale(frm, PVTGraphics, scl)
        ' This form and the enlarged form draw their base lines through different routines with
        ' the same arguments.
        If frm Is Me Then
            Call Ental.drawSenzuBaseLine(PVTGraphics, scl, DCUDATA.Ventirate.Kashitsu, DCUDATA.Capacity.KeisanKubun, True)
        Else
            Call Ental.drawSenzuBaselineM(PVTGraphics, scl, DCUDATA.Ventirate.Kashitsu, DCUDATA.Capacity.KeisanKubun, True)
        End If

        '状態点
        Call PLOTSENZU(frm, AirCond, AcuForm)

        If frm Is Me Then
            PVT_bmp1 = bmp
        Else
            PVT_bmp2 = bmp
            '状態点の表
            If GBL_KEITOU.Syukei <> 20101 And DCUDATA.Capacity.KeisanKubun <> 3 Then
                Call DispTab1(frm, AirCond, AcuForm, 1)
            End If
            Call DispTab1(frm, AirCond, AcuForm, 2)
        End If
        ' Invalidate makes the picture box repaint from the new bitmap.
        frm.Picture1.Visible = True
        frm.Picture1.Invalidate()

        GBLDebugTrace.ZZExit("Draw空気線図")
    End Function

    ''' <summary>
    ''' Writes the status bar values, then plots one or both state-point kinds; the kind chosen
    ''' depends on Syukei and KeisanKubun.
    ''' </summary>
    Public Sub PLOTSENZU(ByRef frm As Object, ByRef AirCond(,) As typAcu.AirState, ByRef AcuForm() As Short)
        AppMain.GBLDebugTrace.ZZEnt("PLOTSENZU")

        ' Maps any instance carrying this form's name onto Me, so that the Me comparisons
        ' downstream apply to it.
        If frm.Name = THIS_FORM_NAME Then frm = Me


        frm.stbAirCond.Items.Item(3).Text = Strf(dthr, 4, 1) & "℃"


        If GBL_KEITOU.Syukei <> 20101 And DCUDATA.Capacity.KeisanKubun <> 3 Then
            frm.stbAirCond.Items.Item(1).Text = Strf(dtcr, 4, 1) & "℃"
            ' Maxqn 1–4 selects the hour label; any other value leaves status item 5 unchanged.
            Select Case Maxqn
                Case 1
                    frm.stbAirCond.Items.Item(5).Text = "９時"
                Case 2
                    frm.stbAirCond.Items.Item(5).Text = "１２時"
                Case 3
                    frm.stbAirCond.Items.Item(5).Text = "１４時"
                Case 4
                    frm.stbAirCond.Items.Item(5).Text = "１６時"
            End Select
        End If

        ' Repaints now so that the status text shows before the slower plotting.
        Me.Refresh()


        ' Worked cases: with Syukei 20101 only kind 2 is drawn; otherwise KeisanKubun 1 draws
        ' both, 2 draws kind 1 and 3 draws kind 2.
        If GBL_KEITOU.Syukei <> 20101 And (DCUDATA.Capacity.KeisanKubun = 1 Or DCUDATA.Capacity.KeisanKubun = 2) Then
            PlotSenzuSub(frm, AirCond, AcuForm, 1)
        End If
        If GBL_KEITOU.Syukei = 20101 Or (DCUDATA.Capacity.KeisanKubun = 1 Or DCUDATA.Capacity.KeisanKubun = 3) Then
            PlotSenzuSub(frm, AirCond, AcuForm, 2)
        End If

        AppMain.GBLDebugTrace.ZZExit("PLOTSENZU")
    End Sub



    ''' <summary>
    ''' Plots the ten AirCond states of one kind: it converts them to screen points, draws the
    ''' connecting segments listed in a Kessen row, then draws numbered dots with labels pushed
    ''' outward from the group.
    ''' </summary>
    Private Sub PlotSenzuSub(ByRef frm As Object, ByRef AirCond(,) As typAcu.AirState, ByRef AcuForm() As Short, ByRef kind As Short)

        AppMain.GBLDebugTrace.ZZEnt("PlotSenzuSub")

        Dim Kessen_Brk As Short
        Dim X(10) As Single
        Dim Y(10) As Single
        Dim KesXY1(10) As Integer
        Dim KesXY2(10) As Integer
        Dim Xcol(10) As String
        Dim PlotCno(10) As Short
        Dim Cno As Short
        Dim COL1 As Short
        Dim COL2 As Short
        Dim Buf As String
        Dim i As Short
        Dim dx As Single
        Dim dy As Single
        Dim label_dist As Single
        Dim startx As Single
        Dim starty As Single
        Dim labelx As Single
        Dim labely As Single
        Dim Xstr As String
        Dim label_extra As Single
        Dim Rdx As Single
        Dim Rdy As Single
        Dim dist As Single
        Dim j As Short
        Dim k As Short
        Dim OAtot As Integer
        Dim airX As Double
        Dim airH As Double

        Dim col1Color As System.Drawing.Color
        Dim col2Color As System.Drawing.Color
        Dim p_drawing As Pen
        Const p_wid As Integer = 2

        ' ラベルのフォントとサイズ．
        Dim font As New Font("ＭＳ ゴシック", 10)
        ' ラベルが占有する領域を取得します．
        Dim label_size As SizeF = PVTGraphics.MeasureString("9", font)
        ' The glyph height of "9" serves as the label size for all label offsets below.
        Dim label_width As Single = label_size.Height

        label_dist = label_width / 2

        Dim Is_PAC As Boolean

        ' PlotCno maps plot order to point index and Xcol gives the label text; by default they
        ' are the identity and "1".."10".
        For i = 1 To 10
            PlotCno(i) = i
            Xcol(i) = CStr(i)
        Next

        ' For kind 2, plot slot 5 becomes point 9 labelled "4 ’" and the later slots shift down,
        ' giving the order 1,2,3,4,9,5,6,7,8,9.
        If kind = 2 Then
            PlotCno(5) = 9
            Xcol(9) = "4 ’"
            For i = 6 To 10
                PlotCno(i) = i - 1
            Next
        End If


        For i = 1 To 10
            ' Copies are passed so that the enthalpy calculation and screen conversion work
            ' without touching AirCond's X and h.
            airX = AirCond(i, kind).X
            airH = AirCond(i, kind).h
            Call Aircd.CalENTAL(AirCond(i, kind).t, airX, airH)
            Call AirToScr(airX, airH, X(i), Y(i))
        Next i



        Is_PAC = typAck.gblIsPacGaichoKi(GBL_KEITOU)


        If kind = 1 Then

            ' The form code modulo 10000 picks the Kessen key; for example 10002 gives 2, so kind
            ' 1 uses "SENZUC2".
            Select Case AcuForm(kind) Mod 10000
                Case 1, 3 ' 第二空調機系統の配管なしコード（基本形、外調機付）

                    If GBL_KEITOU.Syukei = 20103 Or Is_PAC = True Then
                        Call SearchKessen("SENZUC1", Kessen_Brk)
                    Else
                        Call SearchKessen("SENZUC1", Kessen_Brk)
                    End If
                Case 2 ' 第二空調機系統の配管なしコード（AHU付） 
                    If GBL_KEITOU.Syukei = 20103 Or Is_PAC = True Then
                        Call SearchKessen("SENZUC2", Kessen_Brk)
                    Else
                        Call SearchKessen("SENZUC2", Kessen_Brk)
                    End If

                Case 1001, 1003
                    If GBL_KEITOU.Syukei = 20103 Or Is_PAC = True Then
                        Call SearchKessen("SENZUC1001", Kessen_Brk)
                    Else
                        Call SearchKessen("SENZUC1001", Kessen_Brk)
                    End If
                Case 1002
                    If GBL_KEITOU.Syukei = 20103 Or Is_PAC = True Then
                        Call SearchKessen("SENZUC1002", Kessen_Brk)
                    Else
                        Call SearchKessen("SENZUC1002", Kessen_Brk)
                    End If
            End Select
            ' Kind 1 is drawn in blues and kind 2 in reds; segments and dots use the darker
            ' col2Color.
            col1Color = System.Drawing.Color.FromArgb(0, 0, 255)
            col2Color = System.Drawing.Color.FromArgb(0, 0, 200)

        Else

            Select Case AcuForm(kind) Mod 10000
                Case 1, 2, 3 ' 第一次系統の配管なしコード 
                    If GBL_KEITOU.Syukei = 20103 Or Is_PAC = True Then
                        Call SearchKessen("SENZUH1", Kessen_Brk)
                    Else
                        Call SearchKessen("SENZUH1", Kessen_Brk)
                    End If
                Case 1001, 1002, 1003
                    If GBL_KEITOU.Syukei = 20103 Or Is_PAC = True Then
                        Call SearchKessen("SENZUH1001", Kessen_Brk)
                    Else
                        Call SearchKessen("SENZUH1001", Kessen_Brk)
                    End If
                Case 2001, 2002, 2003
                    If GBL_KEITOU.Syukei = 20103 Or Is_PAC = True Then
                        Call SearchKessen("SENZUH2001", Kessen_Brk)
                    Else
                        Call SearchKessen("SENZUH2001", Kessen_Brk)
                    End If
            End Select
            col1Color = System.Drawing.Color.FromArgb(255, 0, 0)
            col2Color = System.Drawing.Color.FromArgb(200, 0, 0)
        End If

        OAtot = DCUDATA.Ventirate.OAtot

        ' The Kessen row is delimited: field 1 is the dot count COL1, field 2 the segment count
        ' COL2, then pairs of point numbers; COL1 and COL2 must not exceed 10, the array bound.
        Buf = Kessen(Kessen_Brk, 1)
        COL1 = CShort(Val(MidDelim(Buf, 1)))
        COL2 = CShort(Val(MidDelim(Buf, 2)))

        p_drawing = New Pen(col2Color, p_wid)


        For Cno = 1 To COL2
            ' Segment Cno reads fields 2Cno+1 and 2Cno+2; for example segment 2 takes fields 5 and
            ' 6.
            KesXY1(Cno) = CInt(Val(MidDelim(Buf, (Cno - 1) * 2 + 3)))
            KesXY2(Cno) = CInt(Val(MidDelim(Buf, (Cno - 1) * 2 + 4)))
            ' With no outside air (OAtot 0), any segment touching point 2 is skipped.
            If OAtot = 0 And (KesXY1(Cno) = 2 Or KesXY2(Cno) = 2) Then
                Continue For
            End If

            ' For Syukei 50101 the 5→6 segment is dashed, and the pen is set back to solid at once
            ' for the segments that follow.
            If GBL_KEITOU.Syukei = 50101 And (KesXY1(Cno) = 5 And KesXY2(Cno) = 6) Then
                p_drawing.DashStyle = Drawing.Drawing2D.DashStyle.Dash
                Call LineDraw(p_drawing, X(KesXY1(Cno)), Y(KesXY1(Cno)), X(KesXY2(Cno)), Y(KesXY2(Cno)))
                p_drawing.DashStyle = Drawing.Drawing2D.DashStyle.Solid
            Else
                ' Only OutKind 1 or 2 draws the segment; any other value leaves it out.
                If frm.OutKind = 1 Then
                    Call LineDraw(p_drawing, X(KesXY1(Cno)), Y(KesXY1(Cno)), X(KesXY2(Cno)), Y(KesXY2(Cno)))
                ElseIf frm.OutKind = 2 Then
                    Call LineDraw(p_drawing, X(KesXY1(Cno)), Y(KesXY1(Cno)), X(KesXY2(Cno)), Y(KesXY2(Cno)))
                End If
                Picture1.Invalidate()
            End If


        Next Cno


        ' Lets pending paint messages run before the dots are drawn.
        System.Windows.Forms.Application.DoEvents()
        startx = 0
        starty = 0
        ' The label anchor is X of point 1 and the mean Y of the COL1 plotted points; COL1 must be
        ' at least 1 for the mean.
        For i = 1 To COL1
            Cno = PlotCno(i)
            starty = starty + Y(Cno)
        Next i
        startx = X(1)

        starty = starty / COL1

        ' Draw from the bottom up.
        For i = COL1 To 1 Step -1
            Cno = PlotCno(i)
            ' Left(...,2) gives "4 " for the primed label and "10" for point 10, so the skip tests
            ' compare against those forms.
            Xstr$ = VB.Left(Xcol(Cno), 2)
            If (GBL_KEITOU.Syukei = 20103 Or Is_PAC = True) And Xstr = "3" Then
                ' 3のノードは通常は表示しない（未決定）。
                Continue For
            End If
            If GBL_KEITOU.Syukei = 50101 And Xstr = "6" Then
                Continue For
            End If
            If OAtot = 0 And Val(Xstr) = 2 Then
                Continue For
            End If

            ' Set the pen color.
            p_drawing.DashStyle = Drawing.Drawing2D.DashStyle.Solid
            p_drawing.Color = col2Color

            ' Draw a dot.
            Dim bsh_black As New SolidBrush(col2Color)
            ' The dot uses the same box offsets (left −r, top +r) as the label circles below.
            Call EllipseFill(bsh_black, X(Cno) - 4, Y(Cno) + 4, 8, 8)
            bsh_black.Dispose()
        Next i


        ' ラベル表示位置の設定
        For i = COL1 To 1 Step -1
            Cno = PlotCno(i)
            Xstr$ = VB.Left(Xcol(Cno), 2)
            ' 3 ノードはスキップ
            If (GBL_KEITOU.Syukei = 20103 Or Is_PAC = True) And Xstr = "3" Then
                ' 3のノードは通常は表示しない（未決定）。
                Continue For
            End If
            ' PAC給湯の場合
            If GBL_KEITOU.Syukei = 50101 And Xstr = "6" Then
                Continue For
            End If
            ' 外気導入なしの２ノード
            If OAtot = 0 And Val(Xstr) = 2 Then
                Continue For
            End If

            ' The direction from the plotted point to the text location.
            Rdx = X(Cno) - startx
            ' Each label is pushed along the unit vector from the anchor to its point; a point
            ' sitting on the anchor is sent straight along +Y.
            Rdy = Y(Cno) - starty

            ' If the points coincide, use a fixed direction.
            If Rdx = 0 And Rdy = 0 Then
                Rdx = 0
                Rdy = 1
            Else
                ' Normalize.
                dist = CSng(Math.Sqrt(Rdx ^ 2 + Rdy ^ 2))
                Rdx = Rdx / dist
                Rdy = Rdy / dist
            End If

            ' Place the label.
            label_extra = 1.2
            If kind = 2 And InStr(Xcol(Cno), "’") > 0 Then
                ' A primed label gets an extra width to the right, so that "4 ’" clears point 4's
                ' label.
                labelx = X(Cno) + label_width * label_extra + Rdx * label_width * label_extra
            Else
                labelx = X(Cno) + Rdx * label_width * label_extra
            End If
            labely = Y(Cno) + Rdy * label_width * label_extra
            If kind = 2 And Xcol(Cno) = "5" Then labely = labely + label_width * label_extra

            ' Move the label away from other points.
            label_extra = (label_width + 2) / 2
            For j = 1 To COL1
                k = PlotCno(j)
                ' See how far apart they are.
                dx = X(k) - labelx
                dy = Y(k) - labely
                dist = CSng(Math.Sqrt(dx ^ 2 + dy ^ 2))

                ' If the distance is too small, move the label
                ' a little farther away from the point.
                If (label_extra + 3 > dist) Then
                    Rdx = Rdx * 1.5
                    Rdy = Rdy * 0.5
                    ' Normalize.
                    dist = CSng(Math.Sqrt(Rdx ^ 2 + Rdy ^ 2))
                    Rdx = Rdx / dist
                    Rdy = Rdy / dist
                    labelx = X(Cno) + Rdx * label_extra
                    labely = Y(Cno) + Rdy * label_extra
                End If
            Next j

            ' A white disc one pixel larger than the outline circle masks lines under the label
            ' before the text is drawn.
            Call EllipseFill(Brushes.White, labelx - (label_extra + 3), labely + (label_extra + 3), (label_extra + 3) * 2, (label_extra + 3) * 2)
            If InStr(Xcol(Cno), "’") > 0 Then
                Call PrintString(PVTGraphics, "’", 0, _
                    labelx - 1 + label_dist / 1.2, labely - 2, 1.2, 1.8, 0, 1, 0)
            End If
            Call PrintString(PVTGraphics, Xstr, 0, _
                labelx - 1 - label_dist / 2.2, labely - 2, 1, 1, 0, 1, 1)

            p_drawing.DashStyle = Drawing.Drawing2D.DashStyle.Solid
            p_drawing.Width = 1
            ' The label outline uses the picture box's foreground colour at width 1, not the kind
            ' colour.
            p_drawing.Color = frm.Picture1.foreColor
            Call EllipseDraw(p_drawing, labelx - (label_extra + 2), labely + (label_extra + 2), (label_extra + 2) * 2, (label_extra + 2) * 2)
        Next i


        p_drawing.Dispose()
        font.Dispose()
        AppMain.GBLDebugTrace.ZZExit("PlotSenzuSub")

    End Sub
#End Region

#Region "ＤＣＵ回路情報取込"
    ''' <summary>
    ''' Loads this system's DCU record, or prepares a blank one and a free slot for it. DCUREC
    ''' receives the record number, and LastCond is set to 1 only when no matching record was found.
    ''' </summary>
    Private Function ReadDCUrec(ByRef DCUIDATA As TypAcdcu.DCUInformRec, ByRef DCUREC As Short, ByRef LastCond As Short) As Short
        Dim FCU As TypAcdcu.DCUInformRec
        Dim FreeREC As Short
        Dim fn As Short
        Dim totalRecord As Short
        Dim i As Short
        Dim ii As Short

        On Error GoTo ErrorHandler

        AppMain.GBLDebugTrace.ZZEnt("ReadDCUrec")
        ii = 0
        LastCond = 0

        fn = FILOPEN.FileOpenMan(GBL_WorkingDirectory & ".DCU", "RAND_RW", TypAcdcu.DCUInformRecLength)
        If fn < 0 Then
            ii = -1
        Else
            totalRecord = CShort(LOF(fn) / TypAcdcu.DCUInformRecLength)
            DCUREC = 0
            FreeREC = 0
            ' Stops at the first record whose key matches and notes the first record marked −1 as
            ' a reusable slot.
            For i = 1 To totalRecord
                FileGet(fn, DCUIDATA, i)
                If DCUIDATA.DiscrimNo = GBL_KEITOU.DiscrimNo Then
                    DCUREC = i
                    Exit For
                End If
                If DCUIDATA.DiscrimNo = -1 And FreeREC = 0 Then FreeREC = i
            Next i
            FileClose(fn)
            ' With no match, DCUIDATA is replaced by a freshly initialised record; without this it
            ' would hold the last record read.
            If DCUREC = 0 Then
                ' DCU回路情報はぜんぶ０にしておく
                FCU.Initialize()
                Call IinitDCUDATA(FCU)
                FCU.Ventirate.Kashikou = 0
                DCUIDATA = FCU.Clone()

                ' Example: with 5 records and record 3 marked −1, DCUREC is 3; with no free record
                ' it is 6, one past the end.
                If FreeREC = 0 Then
                    DCUREC = totalRecord + 1
                Else
                    DCUREC = FreeREC
                End If

                LastCond = 1
            End If
            ' 相対湿度のデフォルトを0.4に
            If DCUIDATA.Ventirate.Kashikou = 0 Then
                If DCUIDATA.Ventirate.Kashitsu = 1 Then
                    DCUIDATA.Ventirate.Kashikou = 0.4
                Else
                    DCUIDATA.Ventirate.Kashikou = 0.4
                End If

            End If
        End If

        If fn > 0 Then
            FileClose(fn)
        End If
        ReadDCUrec = ii
        AppMain.GBLDebugTrace.ZZExit("ReadDCUrec " & ii)
        Exit Function

' Closes the file if it is open and re-raises with the DCU work-file message; the caller handles
' the error.
ErrorHandler:
        ii = -2
        Err.Description = FILOPEN.FileErrorMessage(Err.Number, "作業用ファイル DCU")
        If fn > 0 Then FileClose(fn)
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function
#End Region

End Class
