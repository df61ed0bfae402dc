' Draws the fixed background of a psychrometric chart: relative-humidity curves, the saturation
' curve, dry-bulb, humidity-ratio, enthalpy and specific-volume lines, the SHF protractor and the
' u (dh/dx) protractor with axis titles. Read_SteamRec fills the lookup tables, gSetPlotScale sets
' the chart-to-pixel scale, SetDrawForm and kindCopy store the late-bound form objects whose
' OutKind is read, and drawSenzuBaseLine or drawSenzuBaselineM then runs the draw routines in
' order. Every line goes through LineDraw, ArcDraw or EllipseDraw, which flip the upward chart Y
' into device pixels. PrintString draws text at once, while StringsPrint only queues text into
' EntalBuf for the caller.
Option Strict Off
Option Explicit On

Imports Hos.CnView

''' <summary>
''' All state is module-level and shared: the tables, the limits set per call, the current font and
''' the Graphics target used by every draw helper.
''' </summary>
Module Ental
    ''' <summary>
    ''' One queued text item written by StringsPrint; X is pixel X, Y pixel Y and ARG the rotation
    ''' in degrees. StringsPrint sets Flag True for the white block placed behind text and False for
    ''' the text itself, and an entry whose X is -1 is taken as the first free slot.
    ''' </summary>
    Structure Ace_Ental
        Dim MojiText As String '描画文字列
        Dim ARG As Single '文字列の角度(0～360度)
        Dim X As Single '文字の描画座標(X座標)
        Dim Y As Single '文字の描画座標(Y座標)
        Dim Flag As Boolean '文字列の有効無効(True:有効  False:無効)
        Dim FType As String
    End Structure

    ''' <summary>
    ''' Saturation humidity ratio X and value h for one whole dry-bulb degree, filled by
    ''' Read_SteamRec.
    ''' </summary>
    Private Structure steam_rec_type
        Dim X As Single
        Dim h As Single
    End Structure
    ''' <summary>
    ''' Dry-bulb DB, humidity ratio X and h where one specific-volume line meets saturation.
    ''' </summary>
    Private Structure V_rec_type
        Dim DB As Single
        Dim X As Single
        Dim h As Single
    End Structure
    ''' <summary>
    ''' Text queue of 101 entries; BufCopy can swap in the caller's array, after which StringsPrint
    ''' writes into that array.
    ''' </summary>
    Private EntalBuf(100) As Ace_Ental
    ''' <summary>
    ''' Indexed by dry-bulb + 30, so entries 0..110 cover -30 to 80 degrees.
    ''' </summary>
    Private strec(110) As steam_rec_type '飽和水蒸気の DBとX,h
    ''' <summary>
    ''' Entry i holds the dry-bulb returned by Aircd.CalPWXDB for humidity ratio i/1000, for i
    ''' 0..30; draw絶対湿度 starts each constant-x line at it.
    ''' </summary>
    Private PVT_pwxDB(30) As Single
    ''' <summary>
    ''' Entry i is specific volume 0.75 + i/100, so 31 entries cover 0.75 to 1.05.
    ''' </summary>
    Private PVT_PsVDB(30) As V_rec_type '飽和水蒸気の DBとX,h 0.75～1.05 0.01刻み
    ''' <summary>
    ''' Right-hand dry-bulb limit: 80 with the SDU layout, otherwise 50; set by both drawSenzu entry
    ''' points before any line is drawn.
    ''' </summary>
    Private PVT_DB_MAX As Single '曲線の最大のDB
    ''' <summary>
    ''' Specific-volume lines are labelled only up to this value; 0.911 rather than 0.91 still
    ''' admits the 0.91 line when the Single loop counter drifts a little above 0.91.
    ''' </summary>
    Private PVT_V_LINE_MAX As Single
    ''' <summary>
    ''' Last specific-volume line drawn (0.95, or 1.05 for SDU); it must stay within the 0.75..1.05
    ''' range of PVT_PsVDB.
    ''' </summary>
    Private PVT_V_VAL_MAX As Single
    ''' <summary>
    ''' Last enthalpy line value drawn by draw比エンタルピー.
    ''' </summary>
    Private PVT_H_LINE_MAX As Short
    ''' <summary>
    ''' Current font; PrintString and StringsPrint measure it, so a font switched before a call
    ''' changes the offset and size of that text.
    ''' </summary>
    Private CFONT As Font
    ''' <summary>
    ''' Graphics target set by the drawSenzu entry points; the draw helpers write to it, so those
    ''' entry points must run before any helper is used.
    ''' </summary>
    Private PVTGraphics As Graphics
    ''' <summary>
    ''' scx and scy turn chart units into pixels and sct is the chart Y that maps to pixel row 0;
    ''' all stay 0 until gSetPlotScale runs, which collapses every drawn point onto the origin.
    ''' </summary>
    Private PVTscl, scx, scy, sct As Single
    ''' <summary>
    ''' Late-bound forms stored by SetDrawForm and kindCopy; draw顕熱 reads frm.OutKind and draw熱水分比
    ''' reads frm1.outkind, so both must be set first.
    ''' </summary>
    Private frm, frm1 As Object

    ''' <summary>
    ''' Draws one polyline per relative humidity by stepping dry-bulb one degree at a time and
    ''' joining the screen points of successive steps.
    ''' </summary>
    Private Sub draw相対湿度線(Optional ByVal pblIsSDU As Boolean = False)
        Dim db, v, xb, yb, xt, yt As Single
        Dim pn As Pen
        Dim col As Color
        Dim IFLG As Short
        Dim rh As Short
        Dim H As Single
        Const FNAME As String = "draw相対湿度線"
        GBLDebugTrace.ZZEnt(FNAME)

        ' Curves for 10% to 100%; the 10% and 20% curves start at 10 degrees, all others at -10.
        For rh = 10 To 100 Step 10
            If rh < 30 Then
                db = 10
            Else
                db = -10
            End If
            ' The 100% curve is drawn darker than the others.
            If rh = 100 Then
                col = Color.FromArgb(64, 64, 64)
            Else
                col = Color.FromArgb(128, 128, 128)
            End If
            IFLG = 0
            ' The start value is read once when the loop begins, so reusing db as both the start
            ' and the counter is sound; each step is 1 degree up to PVT_DB_MAX.
            For db = db To PVT_DB_MAX
                Call CalRHx_P(db, rh, v)

                ' A curve stops once its humidity ratio passes 0.031, so high-RH curves end before
                ' PVT_DB_MAX; for example the 100% curve ends at the first degree whose x exceeds
                ' 0.031.
                If v > 0.031 Then Exit For

                Call Aircd.CalENTAL(db, v, H)
                Call SetWin.AirToScr(v, H, xt, yt)
                ' The first point only sets the start of the polyline and creates the pen; later
                ' points draw a segment back to the previous point.
                If IFLG = 0 Then
                    pn = New Pen(col, 1)
                    IFLG = 1
                    xb = xt : yb = yt
                Else
                    LineDraw(pn, xt, yt, xb, yb)
                    xb = xt : yb = yt
                End If
            Next
        Next
        ' The SDU layout adds 5% and 15% curves; since both are below 30 they start at 10 degrees.
        If pblIsSDU Then
            For rh = 5 To 15 Step 10
                If rh < 30 Then
                    db = 10
                Else
                    db = -10
                End If
                col = Color.FromArgb(128, 128, 128)
                IFLG = 0
                For db = db To PVT_DB_MAX
                    Call CalRHx_P(db, rh, v)

                    If v > 0.031 Then Exit For

                    Call Aircd.CalENTAL(db, v, H)
                    Call SetWin.AirToScr(v, H, xt, yt)
                    If IFLG = 0 Then
                        pn = New Pen(col, 1)
                        IFLG = 1
                        xb = xt : yb = yt
                    Else
                        LineDraw(pn, xt, yt, xb, yb)
                        xb = xt : yb = yt
                    End If
                Next
            Next
        End If

        GBLDebugTrace.ZZExit(FNAME)
    End Sub

    ''' <summary>
    ''' Joins the saturation points from -10 to PVT_DB_MAX degrees taken from the strec table.
    ''' </summary>
    Private Sub draw飽和水蒸気線()
        Dim v, xb, yb, xt, yt As Single
        Dim pn As Pen
        Dim col As Color
        Dim IFLG As Short
        Dim X, H As Single

        Const FNAME As String = "draw飽和水蒸気線"
        GBLDebugTrace.ZZEnt(FNAME)
        IFLG = 0
        col = System.Drawing.SystemColors.ControlText
        ' X is a whole-degree Single that Get_Steam receives as a ByRef Short, so Read_SteamRec
        ' must have filled strec beforehand.
        For X = -10 To PVT_DB_MAX
            Call Get_Steam(X, v, H)
            Call SetWin.AirToScr(v, H, xt, yt)
            If IFLG = 0 Then
                pn = New Pen(col, 1)
                IFLG = 1
                xb = xt : yb = yt
            Else
                LineDraw(pn, xt, yt, xb, yb)
                xb = xt : yb = yt
            End If
        Next

        GBLDebugTrace.ZZExit(FNAME)
    End Sub
    ''' <summary>
    ''' Looks up the saturation humidity ratio and h for a whole dry-bulb; valid inputs are -30..80,
    ''' the range Read_SteamRec fills.
    ''' </summary>
    Public Sub Get_Steam(ByRef aDB As Short, ByRef ax As Single, ByRef Ah As Single)
        ax = strec(aDB + 30).X
        Ah = strec(aDB + 30).h
    End Sub

    ''' <summary>
    ''' Returns the saturation point of specific-volume line v from PVT_PsVDB.
    ''' </summary>
    Public Sub Get_PsVDB(ByRef v As Single, ByRef aDB As Double, ByRef ax As Double, ByRef Ah As Double)
        Dim lf As Short
        ' Maps v to its table row with rounding, so a drifted Single such as 0.9100001 still gives
        ' row 16; v = 0.75 gives 0 and v = 1.05 gives 30.
        lf = CShort(v * 100 - 75)
        aDB = PVT_PsVDB(lf).DB
        ax = PVT_PsVDB(lf).X
        Ah = PVT_PsVDB(lf).h
    End Sub
    ''' <summary>
    ''' Stores the form whose OutKind draw顕熱 reads.
    ''' </summary>
    Public Sub SetDrawForm(ByRef argfrm As Object)
        frm = argfrm
    End Sub
    ''' <summary>
    ''' Draws text immediately in black at a chart position converted with the same scale and Y flip
    ''' as LineDraw; with BK = 1 a row of white blocks is drawn first to clear the background.
    ''' </summary>
    Public Sub PrintString(ByRef obj As System.Drawing.Graphics, ByRef astrTXT As String, ByRef TH As Single, ByRef xo As Single, ByRef yo As Single, ByRef sx As Single, ByRef sy As Single, ByRef italic As Short, ByRef Hurf As Short, ByRef BK As Short)
        GBLDebugTrace.ZZEnt("PrintString")
        ' Glyph height of "9" in the current CFONT, stretched by sy, drives the Hurf offset below.
        Dim ABSFSCLH As Single = Math.Abs(obj.MeasureString("9", CFONT).Height) * sy
        Dim ABSFSCLW As Single = ABSFSCLH / 2 * sx

        Dim strlen As Short
        Dim X1, Y1 As Single

        ' Same transform as LineDraw, kept as floating point so text is not snapped to whole
        ' pixels.
        X1 = xo * scx
        Y1 = (sct - yo) * scy
        ' With Hurf = 1 the anchor shifts half a glyph height toward TH - 90 degrees; for TH = 0
        ' that is cos = 0 and sin = -1, so the text moves half a line up on screen.
        If Hurf = 1 Then
            X1 = X1 + Math.Cos((TH - 90) * gblAce.GBL_Rad) * ABSFSCLH / 2
            Y1 = Y1 + Math.Sin((TH - 90) * gblAce.GBL_Rad) * ABSFSCLH / 2
        End If

        Dim myStringFormat As New System.Drawing.StringFormat
        Dim font_ As Drawing.Font

        If italic = 1 Then
            font_ = New Drawing.Font(CFONT, Drawing.FontStyle.Italic)
        Else
            font_ = New Drawing.Font(CFONT, Drawing.FontStyle.Regular)
        End If

        ' The block count is half the Strf_.KlenB value rounded up: 5 gives Int(3.49) = 3 blocks
        ' and 4 gives Int(2.99) = 2.
        If BK = 1 Then
            strlen = Int(Strf_.KlenB(astrTXT) / 2 + 0.99)
            obj.DrawString(New String("■"c, strlen), font_, Brushes.White, X1, Y1, myStringFormat)
        End If

        ' Text is drawn after the blocks so that it stays on top of them.
        obj.DrawString(astrTXT, font_, Brushes.Black, X1, Y1, myStringFormat)

        GBLDebugTrace.ZZExit("PrintString")
    End Sub
    ''' <summary>
    ''' Works out the on-screen unit direction of the line of heat-moisture ratio U from the screen
    ''' origin (xo, yo) for the air state (srx, srh). In draw熱水分比 the X component comes back in the
    ''' argument named hs and the Y component in the one named dH.
    ''' </summary>
    Public Sub Cal熱水分比方向ベクトル(ByRef xo As Single, ByRef yo As Single, ByRef U As Single, ByRef srx As Single, ByRef srh As Single, ByRef DX As Single, ByRef dXX As Single, ByRef dYY As Single)

        Const FNAME As String = "Cal熱水分比方向ベクトル"
        GBLDebugTrace.ZZEnt(FNAME)
        Dim hs, DH, xs, xt, yt, dlen As Single
        ' Moving humidity by DX together with h by U * DX gives a second point on the line; for U
        ' = 0 only the humidity changes, so the direction follows a line of constant h.
        DH = U * DX
        hs = srh + DH
        xs = srx + DX
        SetWin.AirToScr(xs, hs, xt, yt)
        ' The offset is taken in screen units, so the direction matches the chart's non-uniform
        ' axes rather than raw h and x units.
        dXX = xt - xo : dYY = yt - yo
        ' Dividing by the length leaves a unit vector, so callers can scale it by a distance in
        ' chart units.
        dlen = CSng(Math.Sqrt((dXX ^ 2) + (dYY ^ 2)))
        dXX = dXX / dlen
        dYY = dYY / dlen
        ' Values from 3810 up, including the 1.0E+10 used for ±∞, are turned to point the opposite
        ' way from the origin.
        If U >= 3810 Then
            dXX = -dXX : dYY = -dYY
        End If

        GBLDebugTrace.ZZExit(FNAME)
    End Sub

    ''' <summary>
    ''' Draws one line per h value every 5, from the x = 0 edge (or the PVT_DB_MAX edge) to a
    ''' slanted scale line on which the values are labelled.
    ''' </summary>
    Private Sub draw比エンタルピー()

        Const FNAME As String = "draw比エンタルピー"
        GBLDebugTrace.ZZEnt(FNAME)
        Dim X, X1, X2, X3, X4, a, b, a1, a2, a3, a4 As Single
        Dim abrx, tdb As Single
        Dim db, deg As Single
        Dim col As Color
        Dim pn As Pen
        X = 320

        ' Two anchors define the scale line: h = 0 at dry-bulb -7.8 and h = 100 at 26, each turned
        ' into a humidity ratio by Aircd.Calx.
        X1 = 0 : X2 = -7.8
        Call Aircd.Calx(X2, X1, a1)
        X3 = 100 : X4 = 26
        Call Aircd.Calx(X4, X3, a2)
        ' Linear fit x = a * h + b through those anchors, so any h gets a point on the scale line
        ' without another Aircd call.
        a = (a2 - a1) / (X3 - X1)
        b = a1 - a * X1

        ' The loop variable db holds an h value, not a temperature; the values run -5, 0, 5 …
        ' PVT_H_LINE_MAX.
        For db = -5 To PVT_H_LINE_MAX Step 5
            If db Mod 5 = 0 Then
                col = Color.FromArgb(192, 192, 192)
            Else
                col = Color.FromArgb(64, 64, 64)
            End If
            abrx = 0
            ' The line starts on x = 0 at the dry-bulb returned by Aircd.CalDB.
            Call Aircd.CalDB(abrx, db, tdb)

            ' If that dry-bulb is past the chart edge, the start moves to PVT_DB_MAX and the
            ' humidity ratio there is recomputed.
            If tdb > PVT_DB_MAX Then
                tdb = PVT_DB_MAX
                Call Aircd.Calx(tdb, db, abrx)
            End If
            Call SetWin.AirToScr(abrx, db, a3, a4)
            ' The -5 line ends at dry-bulb -9.8 instead of on the scale line.
            If db <= -5 Then
                deg = -9.8
                Call Aircd.Calx(deg, db, abrx)
            Else
                abrx = a * db + b
            End If
            Call SetWin.AirToScr(abrx, db, a1, a2)
            pn = New Pen(col, 1)
            LineDraw(pn, a3, a4, a1, a2)

            ' Only values 0 to 95 are labelled; labels go to the queue at 318 degrees, nudged by
            ' one glyph width to the right.
            If db >= -1 And db < 100 Then
                StringsPrint(PVTGraphics, LTrim(CStr(db)), 318, a1 + GBL_VectSizeX, a2 + GBL_VectSizeY / 3 - 4, 0.9, 1, 0, 0, "c")
            End If
        Next
        ' The scale line itself runs from h = -6 to 110 so that it reaches past the first and last
        ' h lines.
        db = -6
        abrx = a * db + b
        Call SetWin.AirToScr(abrx, db, a3, a4)
        db = 110
        abrx = a * db + b
        Call SetWin.AirToScr(abrx, db, a1, a2)
        pn = New Pen(ColorTranslator.FromOle(7), 1)
        LineDraw(pn, a3, a4, a1, a2)

        GBLDebugTrace.ZZExit(FNAME)
    End Sub

    ''' <summary>
    ''' Draws one line per 0.01 of specific volume, from the x = 0 edge (or the PVT_DB_MAX edge) to
    ''' its saturation point, and labels them.
    ''' </summary>
    Private Sub draw比容積(ByRef lf As Short)

        Const FNAME As String = "draw比容積"
        GBLDebugTrace.ZZEnt(FNAME)
        Dim V, X1, X2, Y, a, b, db As Single
        Dim abrx As Double
        Dim moji As String
        Dim pn As Pen
        Dim H As Single
        ' V is a Single stepped by 0.01, so it drifts slightly; Get_PsVDB rounds and the label
        ' limit has slack for this.
        For V = 0.75 To PVT_V_VAL_MAX Step 0.01
            X1 = 0
            Call Aircd.CalVDB(V, X1, abrx)
            ' If the x = 0 point is past the chart edge, the start moves to PVT_DB_MAX and the
            ' humidity ratio there is recomputed with CalVX.
            If abrx > PVT_DB_MAX Then
                abrx = PVT_DB_MAX
                Call Aircd.CalVX(V, abrx, X1)
            End If
            Call Aircd.CalENTAL(abrx, X1, H)
            Call SetWin.AirToScr(X1, H, X2, Y)
            ' Overwrites abrx, X1 and H with the saturation end of the line.
            Get_PsVDB(V, abrx, X1, H)
            Call SetWin.AirToScr(X1, H, a, b)
            pn = New Pen(Color.FromArgb(192, 192, 192), 1)
            LineDraw(pn, X2, Y, a, b)
            ' Lines above PVT_V_LINE_MAX are drawn without a value label.
            If V <= PVT_V_LINE_MAX Then
                moji = Strf_.Strf(V, 4, 2)
                If lf = 0 Then
                    PrintString(PVTGraphics, moji, 0, X2, Y - 20, 1, 1, 0, 1, 1)
                Else
                    ' With lf not 0 the label goes just below the x axis at x = -0.002, centred by
                    ' subtracting half of Len × GBL_VectSizeX.
                    X1 = -0.002
                    Call Aircd.CalVDB(V, X1, db)
                    Call Aircd.CalENTAL(db, X1, H)
                    Call SetWin.AirToScr(X1, H, X2, Y)
                    ' Example: a 4-character label with GBL_VectSizeX = 8 shifts 16 units left
                    ' before being cut to a whole unit.
                    X2 = Int(X2 - Len(moji) * GBL_VectSizeX / 2)
                    Y = Int(Y)
                    PrintString(PVTGraphics, moji, 0, X2, Y, 0.9, 1, 0, 0, 0)
                End If
            End If
        Next

        GBLDebugTrace.ZZExit(FNAME)
    End Sub

    ''' <summary>
    ''' Draws dry-bulb lines from saturation down to x = 0 every degree from -10 to PVT_DB_MAX and,
    ''' when lf is not 0, labels some of them.
    ''' </summary>
    Private Sub draw乾球温度(ByRef lf As Short, Optional ByVal pblIsSDU As Boolean = False)
        Dim i As Short
        Dim db As Single
        Dim col As Color
        Dim diff_db As Single
        Dim abrx As Single
        Dim X1, X2, Y1, Y2 As Single
        Dim moji As String
        Dim pn As Pen
        Const FNAME As String = "draw乾球温度"
        GBLDebugTrace.ZZEnt(FNAME)
        i = 1
        For db = -10 To PVT_DB_MAX
            ' Multiples of 10 get the darker colour.
            If db / 10 = Int(db / 10) Then
                col = Color.FromArgb(128, 128, 128)
            Else
                col = Color.FromArgb(192, 192, 192)
            End If
            ' With lf = 0 only the darker multiples of 10 are drawn; with any other lf every
            ' degree is drawn.
            If lf <> 0 Or col = Color.FromArgb(128, 128, 128) Then
                Get_Steam(db, diff_db, abrx)
                SetWin.AirToScr(diff_db, abrx, X1, Y1)
                diff_db = 0
                Aircd.CalENTAL(db, diff_db, abrx)
                SetWin.AirToScr(diff_db, abrx, X2, Y2)
                pn = New Pen(col, 1)
                LineDraw(pn, X1, Y1, X2, Y2)
            End If
            If lf <> 0 Then
                ' And binds tighter than Or here. Without SDU odd i labels every 2 degrees
                ' starting at -10; with SDU i = 3, 7, 11 … labels -8, -4, 0, 4 … every 4 degrees.
                If pblIsSDU = False And i Mod 2 = 1 Or pblIsSDU = True And (i + 2) Mod 4 = 1 Then
                    diff_db = -0.001
                    Aircd.CalENTAL(db, diff_db, abrx)
                    SetWin.AirToScr(diff_db, abrx, X2, Y2)
                    moji = LTrim(CStr(db))
                    X2 = X2 - Len(moji) * GBL_VectSizeX / 2
                    PrintString(PVTGraphics, moji, 0, X2 - 2, Y2, 0.9, 1, 0, 0, 0)
                End If
            End If
            i = i + 1
        Next

        GBLDebugTrace.ZZExit(FNAME)
    End Sub
    ''' <summary>
    ''' Draws the SHF protractor: a marked origin, a vertical reference line and ticks with labels
    ''' for SHF 1.0 down to 0.4.
    ''' </summary>
    Private Sub draw顕熱(ByRef scl As Single)
        Dim i, abrx As Short
        Dim a(2), b(2), a1, a2, dif_db, c1, c2, c3, c4, c5, abr, H As Single
        Dim px, py, a3, a4 As Single
        Dim moji As String

        Const FNAME As String = "draw顕熱"
        GBLDebugTrace.ZZEnt(FNAME)
        Dim col As Color
        Dim db As Single
        col = Color.FromArgb(64, 64, 64)
        Dim pn As Pen = New Pen(col, 1)
        ' Origin state: dry-bulb 9.5 with humidity ratio 0.0188.
        db = 9.5
        dif_db = 0.0188
        Aircd.CalENTAL(db, dif_db, abr)
        SetWin.AirToScr(dif_db, abr, c4, c5)
        Dim r As Single
        ' Marker radius grows with the plot scale.
        r = CSng(6 * scl)
        a(1) = c4 : b(1) = c5
        Dim R1 As RectangleF
        R1.Height = r * 2
        R1.Width = r * 2
        R1.X = c4 - r
        ' Top is centre + r because EllipseDraw flips Y; with centre y 100 and r 6 the top edge is
        ' at chart y 106.
        R1.Y = c5 + r
        EllipseDraw(pn, R1)
        LineDraw(pn, c4 - r, c5, c4 + r, c5)
        LineDraw(pn, c4, c5 - r, c4, c5 + r)
        ' The vertical reference line sits at the screen X of the -10 degree saturation point and
        ' runs to the origin height.
        i = -10
        Get_Steam(i, a1, a2)
        SetWin.AirToScr(a1, a2, c1, c2)

        ' Ticks start from this line at screen X c1.
        LineDraw(pn, c1, c2, c1, c5)

        ' i is SHF × 100, so i = 70 gives SHF 0.7.
        For i = 100 To 40 Step -10
            abr = i / 100
            c3 = 9.5
            ' Aircd.CalSHF fills c3 and H, which are taken away from the origin dry-bulb and
            ' humidity to give a second point on that SHF's ray.
            Aircd.CalSHF(db, dif_db, abr, c3, H)
            Aircd.CalENTAL(db - c3, dif_db - H, a2)
            SetWin.AirToScr(dif_db - H, a2, px, py)
            a(2) = px : b(2) = py
            ' c4 and c5 are reused: Aircd.CalAB fills them with the slope and intercept of the
            ' screen line through a and b, and the origin is kept in a(1) and b(1).
            Call Aircd.CalAB(a, b, c4, c5)
            px = c1
            py = px * c4 + c5
            If i Mod 10 = 0 Then
                abrx = 10
            ElseIf i Mod 5 = 0 Then
                abrx = 8
            Else
                abrx = 5
            End If
            ' Every tick is 10 screen units long from the reference line, along the SHF ray.
            a3 = c1 + abrx
            a4 = a3 * c4 + c5
            LineDraw(pn, a3, a4, px, py)

            ' The 0.9 label is left out when frm.OutKind is 1.
            If i Mod 10 = 0 And Not (frm.OutKind = 1 And i = 90) Then
                moji = Strf_.Strf(abr, 3, 1)
                PrintString(PVTGraphics, moji, 0, a3 + 2, a4, 0.9, 1, 0, 1, 0)
            End If
            ' At SHF 0.4 the "SHF" title is placed 70 units out along that ray.
            If i = 40 Then
                a3 = c1 + 70
                a4 = a3 * c4 + c5
                moji = "SHF"
                PrintString(PVTGraphics, moji, 0, a3 - 15, a4, 1, 1, 0, 1, 1)
            End If
        Next

        GBLDebugTrace.ZZExit(FNAME)
    End Sub


    ''' <summary>
    ''' Gives the humidity ratio at dry-bulb aDB and relative humidity aRH by scaling the saturation
    ''' value taken from strec through Aircd.CalPw and Aircd.CalPwx.
    ''' </summary>
    Public Sub CalRHx_P(ByRef aDB As Single, ByRef aRH As Single, ByRef ax As Single)
        Dim Pxa As Single
        ' aDB + 30 becomes an index with rounding and halves go to even, so 22.5 uses the 22
        ' degree entry and 19.5 the 20 degree entry.
        ax = strec(aDB + 30).X
        Aircd.CalPw(ax, Pxa)
        Pxa = Pxa * (aRH / 100)
        Aircd.CalPwx(Pxa, ax)
    End Sub

    ''' <summary>
    ''' Sets the graphics target, font and limits for the selected layout, then draws every layer of
    ''' the chart, including the specific-volume lines, and labels the RH curves every 10%.
    ''' </summary>
    Public Sub drawSenzuBaselineM(ByRef obj As System.Drawing.Graphics, ByRef scl As Single, ByRef kst As Short, ByVal piCalc As Short, Optional ByVal pblIsDCU As Boolean = False, Optional ByVal pblIsSDU As Boolean = False, Optional ByVal pblIsSDUChild As Boolean = False)

        Const FNAME As String = "drawSenzuBaselineM"
        GBLDebugTrace.ZZEnt(FNAME)
        Dim kst0 As Short
        Dim a, b, c, d, e, f, g, v, w, s2, X, dbx As Single
        Dim s As String
        ' Stored before any draw step because every helper draws on PVTGraphics.
        PVTGraphics = obj

        ' Font and character cell used by the draw routines; GBL_VectSizeX is the width that the
        ' label centring code assumes.
        CFONT = New Font("ＭＳ ゴシック", 10)
        GBL_VectSizeX = 8 : GBL_VectSizeY = 16

        ' These limits size every loop below, so they must be set before drawing.
        If pblIsSDU Then
            PVT_DB_MAX = 80 : PVT_V_LINE_MAX = 1.001 : PVT_V_VAL_MAX = 1.05 : PVT_H_LINE_MAX = 160
        Else
            PVT_DB_MAX = 50 : PVT_V_LINE_MAX = 0.911 : PVT_V_VAL_MAX = 0.95 : PVT_H_LINE_MAX = 140
        End If

        '熱水分比方向ベクトルの単位ベクトル
        Call draw熱水分比(scl, 1, kst, piCalc, pblIsDCU, pblIsSDU, pblIsSDUChild)

        ' Specific-volume lines are drawn here with labels placed below the x axis.
        Call draw比容積(1)

        Call draw相対湿度線(pblIsSDU)

        Call draw絶対湿度(1)

        Call draw乾球温度(1, pblIsSDU)
        Application.DoEvents()

        '比エンタルピー直線(波線)の描画
        Call draw比エンタルピー()

        '顕熱線の描画
        Call draw顕熱(scl)

        '飽和水蒸気線
        Call draw飽和水蒸気線()

        ' Each RH label sits on its own curve at a dry-bulb picked per value, where s2 is that
        ' dry-bulb.
        For v = 10 To 90 Step 10
            kst0 = 0
            Select Case v
                Case 10 : s2 = 22.5
                Case 20 : s2 = 19.5
                Case 30 : s2 = 17
                Case 40 : s2 = 15.5
                Case 50 : s2 = 14
                Case 60 : s2 = 13
                Case 70 : s2 = 12
                Case 80 : s2 = 11
                Case 90 : s2 = 10
            End Select
            ' Positions come from the RH curve point, so the labels follow the curves if they
            ' change.
            Call CalRHx_P(s2, v, b)
            Call Aircd.CalENTAL(s2, b, g)
            Call SetWin.AirToScr(b, g, c, f)
            s = Right(CStr(v), 2)
            ' Label positions are cut to whole units here.
            c = Int(c) : f = Int(f)
            PrintString(PVTGraphics, s, 0, c, f, 1, 1, 0, 1, 1)

        Next

        Application.DoEvents()
        ' Titles use the larger font; the gothic font is restored at the end so later calls start
        ' from it.
        CFONT = New Font("ＭＳ Ｐ明朝", 11)
        If pblIsSDU = False Then
            dbx = 11.8 : X = 0.019
            Call Aircd.CalENTAL(dbx, X, a)
            SetWin.AirToScr(X, a, d, e)
            s = "h  [kJ/kg(DA)]"
            d = Int(d) : e = Int(e)
            StringsPrint(PVTGraphics, s, 318, d, e, 1, 1, 1, 0, "a")

            dbx = 40 : X = 0.0092
            Call Aircd.CalENTAL(dbx, X, a)
            SetWin.AirToScr(X, a, v, w)
            ' The gap after "m" is filled by the padded "3" drawn next at the same anchor with a
            ' 0.7 vertical scale.
            s = "v [m /kg(DA)]"
            v = Int(v) : w = Int(w)
            StringsPrint(PVTGraphics, s, 64, v, w, 1, 1, 0, 0, "a")
            s = "        3"
            StringsPrint(PVTGraphics, s, 64, v, w, 1, 0.7, 0, 0, "b")

            dbx = 34 : X = 0.004
            Call Aircd.CalENTAL(dbx, X, a)
            SetWin.AirToScr(X, a, v, w)
            s = "DB [℃]"
            v = Int(v) : w = Int(w)
            StringsPrint(PVTGraphics, s, 270, v, w, 1, 1.1, 0, 0, "a")

            dbx = 44 : X = 0.011
            Call Aircd.CalENTAL(dbx, X, a)
            SetWin.AirToScr(X, a, v, w)
            s = "RH [%]"
            v = Int(v) : w = Int(w)
            StringsPrint(PVTGraphics, s, 333, v, w, 1, 1.1, 0, 0, "a")

            dbx = 55.6 : X = 0.009
            Call Aircd.CalENTAL(dbx, X, a)
            SetWin.AirToScr(X, a, v, w)
            s = "x  [kg/kg(DA)]"
            v = Int(v) : w = Int(w)
            StringsPrint(PVTGraphics, s, 270, v, w, 1, 1.1, 0, 0, "a")
        Else
            Call mDrawStringSDU(2)
        End If
        CFONT = New Font("ＭＳ ゴシック", 10)
        GBLDebugTrace.ZZExit(FNAME)

    End Sub
    ''' <summary>
    ''' Fills strec, PVT_pwxDB and PVT_PsVDB; it must run before any drawing because the curves read
    ''' only these tables.
    ''' </summary>
    Public Sub Read_SteamRec()

        Dim i As Single
        Dim SDSU As Single
        Dim H As Single
        Dim a, b, c As Single
        ' 111 whole degrees from -30 to 80, stored at index i + 30.
        For i = -30 To 80
            Call Aircd.CalDBXs(i, SDSU)
            Call Aircd.CalENTAL(i, SDSU, H)
            strec(i + 30).X = CSng(SDSU)
            strec(i + 30).h = CSng(H)
        Next
        ' Humidity ratios 0 to 0.030 in steps of 0.001.
        For i = 0 To 30
            c = i / 1000
            Call Aircd.CalPWXDB(c, a)

            PVT_pwxDB(i) = CSng(a)
        Next
        ' Specific volumes 0.75 to 1.05, stored at index i - 75.
        For i = 75 To 105
            b = i / 100
            Call Aircd.CalPSVDB(b, a, SDSU)
            Call Aircd.CalENTAL(a, SDSU, H)
            PVT_PsVDB(i - 75).DB = a
            PVT_PsVDB(i - 75).X = CSng(SDSU)
            PVT_PsVDB(i - 75).h = CSng(H)
        Next
    End Sub

    ''' <summary>
    ''' Same layout steps as drawSenzuBaselineM, but it leaves out the specific-volume lines, labels
    ''' RH only at 10, 30, 50, 70 and 90, and uses different title positions.
    ''' </summary>
    Public Sub drawSenzuBaseLine(ByRef obj As System.Drawing.Graphics, ByRef scl As Single, ByRef kst As Short, ByVal piCalc As Short, Optional ByVal pblIsDCU As Boolean = False, Optional ByVal pblIsSDU As Boolean = False, Optional ByVal pblIsSDUChild As Boolean = False)
        Const FNAME As String = "drawSenzuBaseLine"
        GBLDebugTrace.ZZEnt(FNAME)
        Dim kst0 As Short
        Dim a, b, c, d, e, f, g, v, w, s2, X, dbx As Single
        Dim s As String
        PVTGraphics = obj

        CFONT = New Font("ＭＳ ゴシック", 10)
        GBL_VectSizeX = 8 : GBL_VectSizeY = 16

        If pblIsSDU Then
            PVT_DB_MAX = 80 : PVT_V_LINE_MAX = 1.001 : PVT_V_VAL_MAX = 1.05 : PVT_H_LINE_MAX = 160
        Else
            PVT_DB_MAX = 50 : PVT_V_LINE_MAX = 0.911 : PVT_V_VAL_MAX = 0.95 : PVT_H_LINE_MAX = 140
        End If

        '熱水分比方向ベクトルの単位ベクトル
        Call draw熱水分比(scl, 0, kst, piCalc, pblIsDCU, pblIsSDU, pblIsSDUChild)

        '相対湿度線
        Call draw相対湿度線(pblIsSDU)
        Call draw絶対湿度(1)

        Call draw乾球温度(1, pblIsSDU)

        '比エンタルピー直線(波線)の描画
        Call draw比エンタルピー()

        ' Repeats the humidity and dry-bulb passes with lf = 0: the x = 0 line and the dry-bulb
        ' lines every 10 degrees are drawn again after the enthalpy lines.
        Call draw絶対湿度(0)
        Call draw乾球温度(0)
        Application.DoEvents()
        '顕熱線の描画
        Call draw顕熱(scl)

        '飽和水蒸気線
        Call draw飽和水蒸気線()

        ' Step 20 reaches only the odd tens, so the 20, 40, 60 and 80 cases are never hit on this
        ' path.
        For v = 10 To 90 Step 20
            kst0 = 0
            Select Case v
                Case 10 : s2 = 22.5
                Case 20 : s2 = 19.5
                Case 30 : s2 = 17
                Case 40 : s2 = 15.5
                Case 50 : s2 = 14
                Case 60 : s2 = 12.5
                Case 70 : s2 = 12
                Case 80 : s2 = 9.7
                Case 90 : s2 = 10
            End Select
            Call CalRHx_P(s2, v, b)
            Call Aircd.CalENTAL(s2, b, g)
            Call SetWin.AirToScr(b, g, c, f)
            s = Right(CStr(v), 2)
            PrintString(PVTGraphics, s, 0, c, f, 1, 1, 0, 1, 1)

        Next

        Application.DoEvents()
        ' Titles use the larger font and the gothic font is restored afterwards.
        CFONT = New Font("ＭＳ Ｐ明朝", 11)
        If pblIsSDU = False Then
            dbx = 10.8 : X = 0.019
            Call Aircd.CalENTAL(dbx, X, a)
            SetWin.AirToScr(X, a, d, e)
            s = "h  [kJ/kg(DA)]"
            StringsPrint(PVTGraphics, s, 319, d, e, 1, 1, 1, 0, "a")

            dbx = 41 : X = 0.002
            Call Aircd.CalENTAL(dbx, X, a)
            SetWin.AirToScr(X, a, v, w)
            s = "DB [℃]"
            StringsPrint(PVTGraphics, s, 270, v, w, 1, 1.1, 0, 1, "a")

            dbx = 44 : X = 0.011
            Call Aircd.CalENTAL(dbx, X, a)
            SetWin.AirToScr(X, a, v, w)
            s = "RH [%]"
            StringsPrint(PVTGraphics, s, 333, v, w, 1, 1.1, 0, 1, "a")

            dbx = 55.5 : X = 0.009
            Call Aircd.CalENTAL(dbx, X, a)
            SetWin.AirToScr(X, a, v, w)
            s = "x [kg/kg(DA)]"
            StringsPrint(PVTGraphics, s, 270, v, w, 1.2, 1.1, 0, 0, "a")
        Else
            Call mDrawStringSDU(1)
        End If
        CFONT = New Font("ＭＳ ゴシック", 10)
        GBLDebugTrace.ZZExit(FNAME)
    End Sub
    '/*********************************************************************************************\
    ' *  SDU用文字表記
    ' *********************************************************************************************/
    Private Sub mDrawStringSDU(ByVal pifrm As Short)
        ' Places the axis titles for the SDU layout; pifrm 1 comes from drawSenzuBaseLine and
        ' pifrm 2 from drawSenzuBaselineM, which alone adds the specific-volume title.
        Const FNAME As String = "mDrawStringSDU"
        GBLDebugTrace.ZZEnt(FNAME)
        Dim sX, sY, xw, yw As Single
        Dim moji As String
        Dim DB As Single
        ' The h title sits at dry-bulb 10.8 for pifrm 1 and 11.8 for pifrm 2, both at x 0.019.
        DB = 9.8 + IIf(pifrm = 1, 1, 2)
        sY = 0.019
        Call Aircd.CalENTAL(DB, sY, sX)
        SetWin.AirToScr(sY, sX, xw, yw)
        moji = "h  [kJ/kg(DA)]"

        StringsPrint(PVTGraphics, moji, 305, xw, yw, 1, 1, 1, 0, "a")

        DB = IIf(pifrm = 1, 65, 65)
        sY = IIf(pifrm = 1, 0.002, 0.004)
        Call Aircd.CalENTAL(DB, sY, sX)
        SetWin.AirToScr(sY, sX, xw, yw)
        moji = "DB [℃]"
        StringsPrint(PVTGraphics, moji, 270, xw, yw, 1, 1.1, 0, IIf(pifrm = 1, 1, 0), "a")

        ' Only the layout that draws specific-volume lines labels them.
        If pifrm = 2 Then
            DB = 71.2
            sY = 0.0052
            Call Aircd.CalENTAL(DB, sY, sX)
            SetWin.AirToScr(sY, sX, xw, yw)
            moji = "v [m /kg(DA)]"
            xw = Int(xw) : yw = Int(yw)
            StringsPrint(PVTGraphics, moji, 72, xw, yw, 1, 1, 0, 0, "a")

            moji = "        3"
            StringsPrint(PVTGraphics, moji, 72, xw, yw, 1, 0.7, 0, 0, "b")

        End If

        DB = 56
        sY = 0.012
        Call Aircd.CalENTAL(DB, sY, sX)
        SetWin.AirToScr(sY, sX, xw, yw)
        moji = "RH [%]"
        StringsPrint(PVTGraphics, moji, 306, xw, yw, 1, 1.1, 0, IIf(pifrm = 1, 1, 0), "a")
        DB = 89
        sY = 0.009
        Call Aircd.CalENTAL(DB, sY, sX)
        SetWin.AirToScr(sY, sX, xw, yw)
        moji = "x [kg/kg(DA)]"

        StringsPrint(PVTGraphics, moji, 270, xw, yw, IIf(pifrm = 1, 1.2, 1), 1.1, 0, 0, "a")

        GBLDebugTrace.ZZExit(FNAME)
    End Sub

    ''' <summary>
    ''' Draws the u (dh/dx) protractor around an origin: ticks for u = 0, 2680, 3800, 3810 and ±∞
    ''' inside a band, rotated value labels, the "u = dh/dx" legend on the 5000 ray, an optional
    ''' humidifier arrow with vertical text, and arcs joining the 3810 and 3800 sides.
    ''' </summary>
    Private Sub draw熱水分比(ByRef scl As Single, ByRef lf As Short, ByRef kst As Short, ByVal piCalc As Short, Optional ByVal pblIsDCU As Boolean = False, Optional ByVal pblIsSDU As Boolean = False, Optional ByVal pblIsSDUChild As Boolean = False)

        Const FNAME As String = "draw熱水分比"
        GBLDebugTrace.ZZEnt(FNAME)
        Dim i, j, n3, n4 As Short

        Dim xs, ys, x0, y0, x1, y1, x1t, x2, x3, x4, x5, kx As Single
        Dim dx, xd, x8, x9, uu, em As Single
        Dim hs, dH, xt, xb As Single
        Dim col As Color

        Dim xc, yc, wc, hc, wl As Single
        Dim r1 As RectangleF

        Dim xtt, yt2 As Single
        Dim rs, n0, an, m3 As Single
        Dim txt As String
        Dim atag, atagf As Single
        Dim fontln As Font
        Dim size As SizeF
        Dim libun, dyo As Single
        Dim xap, yap, yap2, xv As Single
        Dim xaap, yaap As Single
        Dim basya As String
        Dim Xtmp, Ytmp As Single

        ' y0..y1 is the screen band where ticks may go and x0..x1 are the inner and outer tick
        ' distances; lf = 0 gives a band of 40 × scl and any other lf one of 30 × scl.
        If lf = 0 Then
            y0 = (GBL_YW1 - 40 * scl) : y1 = GBL_YW1 : x0 = 90 * scl : x1 = 130 * scl
        Else
            y0 = (GBL_YW1 - 30 * scl) : y1 = GBL_YW1 : x0 = 90 * scl : x1 = 130 * scl
        End If
        ' SDU scales the outer distance by 2/3 but keeps the inner-to-outer gap at 40 × scl.
        If pblIsSDU Then
            x1 = x1 * (2 / 3)
            x0 = x1 - (130 * scl - 90 * scl)
        End If

        ' Protractor origin: dry-bulb 9 with humidity ratio 0.022, or 10 with 0.0233 for SDU.
        x4 = 9 : kx = 0.022
        If pblIsSDU Then
            x4 = 10 : kx = 0.0233
        End If
        Call Aircd.CalENTAL(x4, kx, x3)
        SetWin.AirToScr(kx, x3, xs, ys)

        col = Color.FromArgb(64, 64, 64)
        Dim pn As Pen = New Pen(col, 1)

        '○の描画
        rs = 6 * scl
        ' Circle marker with crosshair at the origin, radius 6 × scl.
        r1.Height = rs * 2
        r1.Width = rs * 2
        r1.X = xs - rs
        r1.Y = ys + rs
        EllipseDraw(pn, r1)
        LineDraw(pn, xs - rs, ys, xs + rs, ys)
        LineDraw(pn, xs, ys - rs, xs, ys + rs)

        ' Small humidity step used only to find each ray's direction.
        dx = 0.001
        ' Pass 1 draws the inner and outer ticks for four values and the legend for 5000.
        For i = 1 To 5
            Select Case i
                Case 1
                    atag = 0
                Case 2
                    atag = 2680
                Case 3
                    atag = 3800
                Case 4
                    atag = 3810
                Case 5
                    atag = 5000
            End Select
            ' Returns the unit direction as (hs, dH) in screen units.
            Call Cal熱水分比方向ベクトル(xs, ys, atag, kx, x3, dx, hs, dH)
            ' If the ray at distance x0 is already above y0, the tick distances become the points
            ' where the ray crosses the lines y0 and y1; otherwise the fixed distances x0 and x1
            ' are used.
            If dH * x0 + ys > y0 Then
                xt = (y0 - ys) / dH
                xb = (y1 - ys) / dH
            Else
                xt = x0
                xb = x1
            End If

            ' Each tick is 10 units along the ray, starting at the inner distance and ending at
            ' the outer distance.
            If atag <> 5000 Then
                x8 = hs * xt + xs
                uu = dH * xt + ys
                x9 = hs * (xt + 10) + xs
                em = dH * (xt + 10) + ys
                LineDraw(pn, x8, uu, x9, em)
                x8 = hs * (xb - 10) + xs
                uu = dH * (xb - 10) + ys
                x9 = hs * xb + xs
                em = dH * xb + ys
                ' In the SDU layout with lf not 0 the outer 3800 tick moves 5 left and 10 down so
                ' that it stays clear of the 3810 tick.
                If pblIsSDU And lf <> 0 And atag = 3800 Then
                    x8 -= 5
                    x9 -= 5
                    uu -= 10
                    em -= 10
                End If
                LineDraw(pn, x8, uu, x9, em)

            End If
            ' On the 5000 ray an arrow shaft with a two-stroke head is drawn, followed by a second
            ' line and the "u =" legend.
            If atag = 5000 Then
                If lf = 0 Then
                    If pblIsSDU Then
                        rs = 50
                    Else
                        rs = 70
                    End If
                Else
                    ' With lf not 0 the shaft ends halfway between x0 - 2 and 70.
                    rs = (x0 - 2 + 70) / 2
                End If
                x8 = (hs * (x0 - 2) + xs)
                uu = (dH * (x0 - 2) + ys)
                x9 = (hs * rs + xs)
                em = (dH * rs + ys)
                LineDraw(pn, x8, uu, x9, em)
                LineDraw(pn, x8, uu, x8 + 5, uu + 5)
                LineDraw(pn, x8, uu, x8 + 7, uu + 0)
                xap = x9 : yap = em
                If lf = 0 Then
                    rs = (9) * scl : libun = 25 : dyo = 25
                Else
                    rs = (9) * scl : libun = (x0 - 2 - 60) / 2 : dyo = 35
                End If
                x8 = (hs * rs + xs)
                uu = (dH * rs + ys)
                x9 = (hs * libun + xs)
                em = (dH * libun + ys)
                LineDraw(pn, x8, uu, x9, em)
                yap2 = em
                ' The trailing blanks hold space for the dh/dx fraction drawn to the right of
                ' "u=".
                txt = "u=" & "   "
                atagf = 0
                If pblIsSDU And lf = 0 Then
                    xv = Int(hs * (x0 + 8) + xs + libun * 0.75)
                    yc = Int(dH * (x0 + 20) + ys + dyo)
                Else
                    xv = Int(hs * (x0 - 8) + xs + libun * 0.75)
                    yc = Int(dH * (x0 - 8) + ys + dyo)
                End If

                If lf = 1 Then
                    xv = xap
                    yc = (yap + yap2) / 2
                End If
                ' The legend is written in the larger font, and the gothic font is restored after
                ' it.
                CFONT = New Font("ＭＳ Ｐ明朝", 11)
                PrintString(PVTGraphics, txt, atagf, xv, yc, 1, 1, 0, 1, 1)

                ' The fraction bar starts 3.5 half-glyph widths right of the text anchor and is 4
                ' wide; "dh" goes below it and "dx" above, in screen terms.
                hc = Math.Abs(PVTGraphics.MeasureString("9", CFONT).Height) : wc = hc / 2
                xc = xv + wc * 3.5 : wl = wc * 4
                LineDraw(pn, xc, yc, xc + wl, yc)
                txt = "dh"
                x8 = xv + wc * 4 : uu = yc + hc / 2 + 2
                PrintString(PVTGraphics, txt, atagf, x8, uu, 1, 1, 0, 1, 0)

                txt = "dx"
                x8 = xv + wc * 4 : uu = yc - hc / 2
                PrintString(PVTGraphics, txt, atagf, x8, uu, 1, 1, 0, 1, 0)
                CFONT = New Font("ＭＳ ゴシック", 10)
            End If
        Next

        ' 1.0E+10 stands for ±∞; in Cal熱水分比方向ベクトル it is reversed like every value from 3810 up.
        atag = 1.0E+10
        Call Cal熱水分比方向ベクトル(xs, ys, atag, kx, x3, dx, hs, dH)
        ' The outer distance here is capped at x1 as well.
        If dH * x0 + ys > y0 Then
            xt = (y0 - ys) / dH
            xb = (y1 - ys) / dH
            If xb > x1 Then xb = x1
        Else
            xt = x0
            xb = x1
        End If
        x8 = hs * xt + xs
        uu = dH * xt + ys
        x9 = hs * (xt + 10) + xs
        em = dH * (xt + 10) + ys
        LineDraw(pn, x8, uu, x9, em)
        x8 = hs * (xb - 10) + xs
        uu = dH * (xb - 10) + ys
        x9 = hs * xb + xs
        em = dH * xb + ys
        LineDraw(pn, x8, uu, x9, em)
        dx = 0.001

        ' Pass 2 places the rotated value labels and, where kst asks for it, the humidifier arrow
        ' and its text.
        For i = 1 To 4
            Select Case i
                Case 1 : atag = 0
                Case 2 : atag = 2680
                Case 3 : atag = 3800
                Case 4 : atag = 3810
            End Select
            Call Cal熱水分比方向ベクトル(xs, ys, atag, kx, x3, dx, hs, dH)
            If dH * x0 + ys > y0 Then
                xt = (y0 - ys) / dH
                xb = (y1 - ys) / dH
            Else
                xt = x0
                xb = x1
            End If
            txt = LTrim(CStr(atag))

            ' A vertical ray has hs = 0, so the angle is fixed at 270 instead of dividing by zero;
            ' otherwise it is 360 minus the ray angle in degrees.
            If hs = 0 Then
                atagf = 270
            Else
                atagf = 360 - Math.Atan(dH / hs) / gblAce.GBL_Rad
            End If
            ' The label is measured in the font size used for this OutKind so it can be centred
            ' between the ticks.
            fontln = New Font("ＭＳ ゴシック", IIf(frm1.outkind = 1, 10, 11))
            size = PVTGraphics.MeasureString(txt, fontln)
            fontln.Dispose()
            ' For 2680 and 3800 the centre moves back by the text width, for the others it moves
            ' forward, so each label sits between its own ticks.
            If atag >= 2600 And atag <= 3800 Then
                x1t = (xt + xb - size.Width) / 2
            Else
                x1t = (xt + xb + size.Width) / 2
            End If
            xtt = hs * x1t + xs
            yt2 = dH * x1t + ys
            StringsPrint(PVTGraphics, txt, atagf, xtt, yt2, 1, 1, 1, 1, "c")

            ' The arrow goes along the 2680 ray when the ones digit of kst is 1 and along the 0
            ' ray when it is 2 or more.
            If (atag = 2680 And kst Mod 10 = 1) Or (atag = 0 And kst Mod 10 >= 2) Then
                x8 = hs * (xt - 6) + xs
                uu = dH * (xt - 6) + ys
                rs = (9) * scl
                x9 = (hs * rs + xs)
                em = (dH * rs + ys)
                ' The arrow and its text appear only in the plain layout: piCalc not 2 and none of
                ' the DCU, SDU or SDUChild flags set.
                If Not (piCalc = 2) And Not pblIsDCU And Not pblIsSDU And Not pblIsSDUChild Then
                    LineDraw(pn, x8, uu, x9, em)
                    If kst Mod 10 = 1 Then
                        LineDraw(pn, x8, uu, x8 + 2, uu - 9)
                        LineDraw(pn, x8, uu, x8 - 3, uu - 9)
                    Else
                        LineDraw(pn, x8, uu, x8 + 7, uu - 0)
                        LineDraw(pn, x8, uu, x8 + 6, uu - 6)
                    End If
                End If
                If hs = 0 Then
                    atagf = 270
                Else
                    atagf = 360 - Math.Atan(dH / hs) / gblAce.GBL_Rad
                End If
                ' OutKind comes from the form that matches the layout and sets the spacing between
                ' the characters of the text.
                If pblIsDCU Then
                    n3 = frmMDCU.OutKind
                ElseIf pblIsSDU Then
                    n3 = frmMSDU.OutKind
                Else
                    n3 = frmMACU.OutKind
                End If

                ' OutKind 2 spaces characters 22 units apart, any other 18.
                If n3 = 2 Then
                    rs = 22
                Else
                    rs = 18
                End If
                If Not (piCalc = 2) And Not pblIsDCU And Not pblIsSDU And Not pblIsSDUChild Then
                    ' The tens digit of kst picks the text set and the ones digit picks the text;
                    ' n4 equals the character count of the chosen string.
                    If Int(kst / 10) = 0 Then
                        If kst Mod 10 = 1 Then
                            txt = "蒸気加湿"
                            n4 = 4
                        ElseIf kst Mod 10 = 2 Then
                            txt = "水気化式加湿"
                            n4 = 6
                        Else
                            txt = "水加圧噴霧加湿"
                            n4 = 7
                        End If
                    Else
                        If kst Mod 10 = 1 Then
                            txt = "蒸気噴霧式"
                            n4 = 5
                        Else
                            txt = "水気化式"
                            n4 = 4
                        End If
                    End If
                Else
                    txt = ""
                    n4 = 0
                End If

                ' Characters are laid out one per step along the ray and j = 1 takes the last
                ' character, so the string reads from the outer end toward the origin.
                For j = 1 To n4
                    If kst Mod 10 = 1 Then
                        xaap = xs + Math.Cos(atagf * gblAce.GBL_Rad) * j * rs + 7
                        yaap = ys - Math.Sin(atagf * gblAce.GBL_Rad) * j * rs + 10
                    Else
                        xaap = xs - Math.Cos(atagf * gblAce.GBL_Rad) * j * rs - 10
                        yaap = ys + Math.Sin(atagf * gblAce.GBL_Rad) * j * rs + 30
                    End If
                    ' The fixed offsets differ for the two arrow rays: (7, 10) on the 2680 ray and
                    ' (-10, 30) on the 0 ray.
                    PrintString(PVTGraphics, Mid(txt, n4 - j + 1, 1), 0, xaap, yaap, 1, 1, 0, 0, 0)
                Next
            End If
        Next

        ' The ±∞ label is centred like the others, using the capped outer distance.
        atag = 1.0E+10
        Call Cal熱水分比方向ベクトル(xs, ys, atag, kx, x3, dx, hs, dH)
        If dH * x0 + ys > y0 Then
            xt = (y0 - ys) / dH
            xb = (y1 - ys) / dH
            If xb > x1 Then xb = x1
        Else
            xt = x0
            xb = x1
        End If
        ' Any ray with hs = 0 would get the fixed 270 degree angle.
        txt = "±∞"
        If hs = 0 Then
            atagf = 270
        Else
            atagf = 360 - Math.Atan(dH / hs) / gblAce.GBL_Rad
        End If

        fontln = New Font("ＭＳ ゴシック", IIf(frm1.outkind = 1, 10, 11))
        size = PVTGraphics.MeasureString(txt, fontln)
        fontln.Dispose()
        If atag >= 700 And atag <= 3800 Then
            x1t = (xt + xb - size.Width) / 2
        Else
            x1t = (xt + xb + size.Width) / 2
        End If
        xtt = hs * x1t + xs
        yt2 = dH * x1t + ys
        m3 = 1 : libun = 1
        StringsPrint(PVTGraphics, txt, atagf, xtt, yt2, m3, libun, 1, 1, "c")

        '----相対湿度100[%]で＋－無限大----
        atag = 3810
        ' The arcs are centred on the origin and sweep from the ±∞ tick ends to the 3810 ray, at
        ' angle an.
        xd = 0.001
        Call Cal熱水分比方向ベクトル(xs, ys, atag, kx, x3, xd, hs, dH)
        basya = "DEG"
        ' Aircd.ATAN2 is asked for the angle of the 3810 direction in degrees.
        Call Aircd.ATAN2(dH, hs, basya, an)
        ' Xtmp is the height of y0 above the origin and Ytmp is the negative horizontal offset at
        ' which a circle of radius xt crosses y0, so n0 is the start angle of the inner arc.
        Xtmp = y0 - ys
        ' xt still holds the ±∞ inner distance from above, so the arc meets that tick.
        Ytmp = -Math.Sqrt(Math.Pow(xt, 2) - Math.Pow(Xtmp, 2))
        basya = "DEG"
        Call Aircd.ATAN2(Xtmp, Ytmp, basya, n0)

        ' The start angle gets a fixed adjustment that depends on output kind and layout.
        If frm1.outkind = 1 Then
            ArcDraw(pn, xs - xt, ys + xt, xt * 2, xt * 2, n0 - 16, an - n0)
        Else
            If pblIsSDU = False Then
                ArcDraw(pn, xs - xt, ys + xt, xt * 2, xt * 2, n0 - 8.5, an - n0)
            Else
                ArcDraw(pn, xs - xt, ys + xt, xt * 2, xt * 2, n0 + 1.5, an - n0)
            End If
        End If

        ' The inner arc end (x2, yt2) is kept for the connecting line drawn below.
        x2 = xs + Ytmp
        yt2 = ys + Xtmp

        ' The outer arc is built in the same way at radius xb on the line y1.
        Xtmp = y1 - ys
        Ytmp = -Math.Sqrt(Math.Pow(xb, 2) - Math.Pow(Xtmp, 2))
        basya = "DEG"
        Call Aircd.ATAN2(Xtmp, Ytmp, basya, n0)
        If pblIsSDU And frm1.outkind <> 1 Then
            ArcDraw(pn, xs - xb, ys + xb, xb * 2, xb * 2, n0 - 2.5, an - n0)
        Else
            ArcDraw(pn, xs - xb, ys + xb, xb * 2, xb * 2, n0 - 4.5, an - n0)
        End If

        ' The outer arc end (x1t, uu) is kept for the second connecting line.
        x1t = xs + Ytmp
        uu = ys + Xtmp

        ' The 3800 ray's crossings of y0 and y1 give the far ends of the two horizontal connectors
        ' from the arc ends.
        atag = 3800
        xd = 0.001
        Call Cal熱水分比方向ベクトル(xs, ys, atag, kx, x3, xd, hs, dH)
        ' When the 3800 ray does not cross y0 within x0, xt keeps the ±∞ inner distance.
        If dH * x0 + ys > y0 Then xt = (y0 - ys) / dH
        x5 = hs * xt + xs
        ' Connectors are horizontal because both ends use the arc end's Y.
        LineDraw(pn, x2, yt2, x5, yt2)
        atag = 3800
        xd = 0.001
        Call Cal熱水分比方向ベクトル(xs, ys, atag, kx, x3, xd, hs, dH)
        xt = (y1 - ys) / dH
        x5 = hs * xt + xs
        LineDraw(pn, x1t, uu, x5, uu)

        GBLDebugTrace.ZZExit(FNAME)

    End Sub

    ''' <summary>
    ''' Draws horizontal lines of constant humidity ratio from saturation to past the right edge and
    ''' labels every 0.002.
    ''' </summary>
    Private Sub draw絶対湿度(ByRef lf As Short)

        Const FNAME As String = "draw絶対湿度"
        GBLDebugTrace.ZZEnt(FNAME)
        Dim i, k0 As Short
        Dim x, db As Single
        Dim col As Color
        Dim X1, X2, H, deg, H3, H4 As Single
        Dim moji As String
        Dim pn As Pen

        ' lf = 0 draws only the x = 0 line; any other lf draws 0 to 0.029.
        If lf = 0 Then
            k0 = 0
        Else
            k0 = 29
        End If

        ' i is x × 1000, so i = 12 is x = 0.012.
        For i = 0 To k0
            x = i / 1000
            db = PVT_pwxDB(i)
            ' Lines begin no further left than -10 degrees, the left edge of the chart.
            If db < -10 Then db = -10
            If i = 0 Or i = 10 Or i = 20 Then
                col = Color.FromArgb(64, 64, 64)
            Else
                col = Color.FromArgb(128, 128, 128)
            End If
            Call Aircd.CalENTAL(db, x, H)
            SetWin.AirToScr(x, H, X1, X2)
            ' Lines end one degree past PVT_DB_MAX.
            db = PVT_DB_MAX + 1
            Call Aircd.CalENTAL(db, x, H)
            SetWin.AirToScr(x, H, H3, H4)
            pn = New Pen(col, 1)
            ' Both ends use the left point's screen Y, so the line is exactly horizontal.
            LineDraw(pn, X1, X2, H3, X2)

            ' Even i are labelled at the right end, nudged 2 units down in chart Y.
            If i Mod 2 = 0 Then
                H = H3
                deg = H4
                moji = Strf_.Strf(x, 5, 3)
                PrintString(PVTGraphics, moji, 0, H, deg - 2, 0.9, 1, 0, 1, 0)
            End If
        Next

        GBLDebugTrace.ZZExit(FNAME)

    End Sub

    ''' <summary>
    ''' Chart-to-pixel transform shared by all helpers: X times scx and (sct - Y) times scy, rounded
    ''' to whole pixels, so chart Y grows upward.
    ''' </summary>
    Public Sub LineDraw(ByVal p As Pen, ByVal X As Single, ByVal Y As Single, ByVal X2 As Single, ByVal Y2 As Single)
        PVTGraphics.DrawLine(p, CInt(X * scx), CInt((sct - Y) * scy), CInt(X2 * scx), CInt((sct - Y2) * scy))
    End Sub

    ''' <summary>
    ''' xo, yo is the top-left of the bounding box in chart units; width and height use scx and scy,
    ''' so unequal scales give an elliptical arc.
    ''' </summary>
    Private Sub ArcDraw(ByVal p As Pen, ByVal xo As Single, ByVal yo As Single, ByVal W1 As Single, ByVal H1 As Single, ByVal ag1 As Single, ByVal ag2 As Single)
        PVTGraphics.DrawArc(p, CSng(CInt(xo * scx)), CSng(CInt((sct - yo) * scy)), CSng(CInt(W1 * scx)), CSng(CInt(H1 * scy)), ag1, ag2)
    End Sub
    ''' <summary>
    ''' RECT.Y must be the top edge in chart units, which is centre + radius because of the Y flip.
    ''' </summary>
    Public Sub EllipseDraw(ByVal p As Pen, ByVal RECT As RectangleF)
        PVTGraphics.DrawEllipse(p, CSng(CInt(RECT.X * scx)), CSng(CInt((sct - RECT.Y) * scy)), RECT.Width * scx, RECT.Height * scy)
    End Sub

    ''' <summary>
    ''' Queues text in EntalBuf rather than drawing it; position and Hurf offset use the same
    ''' arithmetic as PrintString, and FType is stored with each entry.
    ''' </summary>
    Public Sub StringsPrint(ByRef obj As System.Drawing.Graphics, ByRef astrTXT As String, ByRef TH As Single, ByRef xo As Single, ByRef yo As Single, ByRef sx As Single, ByRef sy As Single, ByRef Hurf As Short, ByRef BK As Short, ByRef FType As String)

        GBLDebugTrace.ZZEnt("StringsPrint")

        Dim strlen As Short
        Dim X1, Y1 As Single
        Dim i As Short

        ' Finds the first entry whose X is -1; later entries are not reset, so the following call
        ' finds a free slot only if the buffer already holds -1 there.
        For i = 0 To 100
            If EntalBuf(i).X = -1 Then Exit For
        Next

        ' The offset uses the current CFONT, so it reflects the font at queue time.
        Dim ABSFSCLH As Single = Math.Abs(obj.MeasureString("9", CFONT).Height) * sy
        Dim ABSFSCLW As Single = ABSFSCLH / 2 * sx

        X1 = xo * scx
        Y1 = (sct - yo) * scy
        ' Same half-glyph shift toward TH - 90 degrees as in PrintString.
        If Hurf = 1 Then
            X1 = X1 + Math.Cos((TH - 90) * gblAce.GBL_Rad) * ABSFSCLH / 2
            Y1 = Y1 + Math.Sin((TH - 90) * gblAce.GBL_Rad) * ABSFSCLH / 2
        End If

        ' With BK = 1 a block entry (Flag True) goes in before the text so that it sits behind it.
        If BK = 1 Then
            strlen = Int(Strf_.KlenB(astrTXT) / 2 + 0.99)
            EntalBuf(i).X = X1
            EntalBuf(i).Y = Y1
            EntalBuf(i).ARG = TH
            EntalBuf(i).MojiText = New String("■"c, strlen)
            EntalBuf(i).Flag = True
            EntalBuf(i).FType = FType
            i = i + 1
        End If
        ' The text entry goes in with Flag False, in the slot after any block entry.
        EntalBuf(i).X = X1
        EntalBuf(i).Y = Y1
        EntalBuf(i).ARG = TH
        EntalBuf(i).MojiText = astrTXT
        EntalBuf(i).Flag = False
        EntalBuf(i).FType = FType

        i = i + 1

        GBLDebugTrace.ZZExit("PrintString")

    End Sub

    ''' <summary>
    ''' EntalBuf then refers to the caller's array, so later StringsPrint calls write straight into
    ''' it.
    ''' </summary>
    Public Sub BufCopy(ByRef Buf As Ace_Ental())
        EntalBuf = Buf
    End Sub

    ''' <summary>
    ''' Stores the form whose outkind draw熱水分比 reads.
    ''' </summary>
    Public Sub kindCopy(ByRef frm As Object)
        frm1 = frm
    End Sub

    ''' <summary>
    ''' Sets scx, scy and sct, which every helper uses; the chart spans 645 by 350 units (630 wide
    ''' when OutKind is above 2) times psscl, stretched to Picture1's client area.
    ''' </summary>
    Public Sub gSetPlotScale(ByRef frm As Object, ByRef obj As System.Drawing.Graphics, ByVal psscl As Single)
        PVTscl = psscl
        '*****  VERTICAL DRAWING POSITION COMPENSATION  *****
        sct = 310 * PVTscl
        ' Example: psscl 1, a 1290-pixel-wide client and OutKind 1 give scx = 1290 / 645 = 2.
        If frm.OutKind <= 2 Then
            scx = CSng(frm.Picture1.ClientRectangle.Width / (645 * PVTscl))
            scy = CSng(frm.Picture1.ClientRectangle.Height / (350 * PVTscl))
        Else
            scx = CSng(frm.Picture1.ClientRectangle.Width / (630 * PVTscl))
            scy = CSng(frm.Picture1.ClientRectangle.Height / (350 * PVTscl))
        End If
    End Sub

    ''' <summary>
    ''' X, Y is the top-left corner in chart units; the size scales without Y flip.
    ''' </summary>
    Public Sub EllipseDraw(ByVal P As Pen, ByVal X As Single, ByVal Y As Single, ByVal W As Single, ByVal H As Single)
        PVTGraphics.DrawEllipse(P, CSng(CInt(X * scx)), CSng(CInt((sct - Y) * scy)), W * scx, H * scy)

    End Sub

    ''' <summary>
    ''' Filled version of the overload above, using the same corner and size rules.
    ''' </summary>
    Public Sub EllipseFill(ByVal b As Brush, ByVal X As Single, ByVal Y As Single, ByVal W As Single, ByVal H As Single)
        PVTGraphics.FillEllipse(b, CSng(CInt(X * scx)), CSng(CInt((sct - Y) * scy)), W * scx, H * scy)

    End Sub

End Module
