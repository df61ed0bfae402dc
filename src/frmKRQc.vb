' Turns a chosen line and an input value A1 into a QC value. Each of six radio buttons stands for
' a straight line through two fixed points. Checking one runs pline on lblA1 and writes the result
' to lblQC. FormLoad must run first, since it fills the optdBA array, wires the button handlers
' and draws the unit caption that picUNIT_Paint shows. A caller passes A1 and a target through
' SetArg, which picks a line, then reads back the result and how the form was closed through
' GetArg.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Friend Class frmKRQc
	'
	'KRQc.FRM  ガスタービンの機関吸気流量ＱＣグラフ  1/26 Mon
	'---------------------------------------------------------------
    Public optdBA(5) As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Slope and intercept of the last line that pline computed.
    ''' </summary>
    Dim a As Object
    Dim b As Object
    Private LastCond As Boolean
    Private PVT_bmp As System.Drawing.Bitmap
	''' <summary>
	''' Returns the displayed QC, converted implicitly from the label text, and returns True only
	''' when the form was closed with OK.
	''' </summary>
	Sub GetArg(ByRef qc As Integer, ByRef aLastCond As Boolean)
		'＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝
		qc = lblQC.Text
		aLastCond = LastCond
	End Sub
	Sub SetArg(ByRef a1 As Single, ByRef qc As Single)
		'＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝
		Dim i As Short
		lblA1.Text = Strf_.strform(a1, 6, 1)
		' Checking a button fires optdBA_CheckedChanged, which rewrites lblQC, so each pass tests
		' that line's result. The loop stops at the first line whose QC is within 0.1 of qc or
		' below it; otherwise the last button stays checked.
		For i = 0 To 5
			optdBA(i).Checked = True
			If Math.Abs(CSng(lblQC.Text) - qc) < 0.1 Then Exit For
			If CSng(lblQC.Text) < qc Then Exit For
		Next 
	End Sub
	Private Sub cmdCLOSE_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCLOSE.Click
		LastCond = False
		Me.Close()
	End Sub
	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
		LastCond = True
		Me.Close()
	End Sub
	Public Sub FormLoad()
		LastCond = False
		mInitCtrlArray()
		'
		PVT_bmp = New System.Drawing.Bitmap(picUNIT.Width, picUNIT.Height)
        Dim g As System.Drawing.Graphics = Graphics.FromImage(PVT_bmp)
        Using fnt As New System.Drawing.Font("ＭＳ Ｐ明朝", 11)
            SmartPrint_.SmartPrint("[m^3@/s]", picUNIT, g, fnt, 5)
        End Using
        picUNIT.BorderStyle = Windows.Forms.BorderStyle.None
        g.Dispose()
		picUNIT.Invalidate()
	End Sub
	''' <summary>
	''' Fits the line through (X1,Y1) and (X2,Y2), evaluates it at A1, rounds half up and clamps
	''' below at 0. For example, case 0 gives a = 5/20 = 0.25 and b = -1.25, so A1 = 20 yields 3.75,
	''' which rounds to 4.
	''' </summary>
	Private Sub pline(ByRef Y1 As Object, ByRef X1 As Object, ByRef Y2 As Object, ByRef X2 As Object)
		Dim qc As Object
		a = (Y2 - Y1) / (X2 - X1)
		b = Y1 - a * X1
		qc = a * CDec(lblA1.Text) + b
		qc = Int(qc + 0.5)
		If qc < 0 Then qc = 0
		lblQC.Text = Strf_.strform(qc, 3, 0)
	End Sub
	Private Sub optdBA_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        If eventSender.Checked Then
            Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(eventSender)
            ' Errors in the line calculation go to TraceBack instead of propagating out of the
            ' handler.
            On Error GoTo ERR
            GBLDebugTrace.ZZStart("frmKRQc:optdBA_Click")
            Select Case Index
                Case 0
                    pline(2.5, 15, 7.5, 35)
                Case 1
                    pline(1, 12.5, 9, 55)
                Case 2
                    pline(1.5, 22.5, 9.5, 72)
                Case 3
                    pline(1.5, 30, 6.5, 65)
                Case 4
                    pline(1.7, 40, 9, 97.5)
                Case 5
                    pline(2.5, 55, 8, 106.5)
            End Select
            Exit Sub
ERR:
            GBLDebugTrace.TraceBack()
        End If
	End Sub
	Private Sub picUNIT_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles picUNIT.Paint
		' Paint can arrive before FormLoad has created the bitmap.
		If PVT_bmp Is Nothing Then Exit Sub
		e.Graphics.DrawImage(PVT_bmp, 0, 0, PVT_bmp.Width, PVT_bmp.Height)
	End Sub
	Private Sub mInitCtrlArray()
        GBLDebugTrace.ZZEnt("mInitCtrlArray")
        '
        optdBA(0) = _optdBA_0
        optdBA(1) = _optdBA_1
        optdBA(2) = _optdBA_2
        optdBA(3) = _optdBA_3
        optdBA(4) = _optdBA_4
        optdBA(5) = _optdBA_5

        ' Removing each handler first keeps a repeated FormLoad from attaching it twice, which
        ' would run every calculation twice.
        RemoveHandler _optdBA_0.CheckedChanged, AddressOf optdBA_CheckedChanged
        RemoveHandler _optdBA_1.CheckedChanged, AddressOf optdBA_CheckedChanged
        RemoveHandler _optdBA_2.CheckedChanged, AddressOf optdBA_CheckedChanged
        RemoveHandler _optdBA_3.CheckedChanged, AddressOf optdBA_CheckedChanged
        RemoveHandler _optdBA_4.CheckedChanged, AddressOf optdBA_CheckedChanged
        RemoveHandler _optdBA_5.CheckedChanged, AddressOf optdBA_CheckedChanged
        AddHandler _optdBA_0.CheckedChanged, AddressOf optdBA_CheckedChanged
        AddHandler _optdBA_1.CheckedChanged, AddressOf optdBA_CheckedChanged
        AddHandler _optdBA_2.CheckedChanged, AddressOf optdBA_CheckedChanged
        AddHandler _optdBA_3.CheckedChanged, AddressOf optdBA_CheckedChanged
        AddHandler _optdBA_4.CheckedChanged, AddressOf optdBA_CheckedChanged
        AddHandler _optdBA_5.CheckedChanged, AddressOf optdBA_CheckedChanged

        GBLDebugTrace.ZZExit("mInitCtrlArray")
    End Sub
End Class
