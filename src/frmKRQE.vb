' Converts a gas turbine continuous maximum output typed into txtPS into a qe value shown in
' lblQE, using a straight line fitted in log space through two fixed points. FormLoad must run
' first: it sets the coefficients a and b through pline, fills lblQE once, and draws the unit
' caption into a bitmap that picUNIT_Paint repaints. After the form closes, a caller reads the
' result and whether it was accepted through GetArg.
Option Strict Off
Option Explicit On 

Imports VB = Microsoft.VisualBasic
Friend Class frmKRQE
#Region "Windowsフォーム コンストラクタのオーバーライド"
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは Windows フォーム デザイナで必要です。
		InitializeComponent()
	End Sub
#End Region 
	
	Dim a As Object 'ロバストライン用回帰係数（a）
	Dim b As Object 'ロバストライン用回帰係数（b）
	Dim LastCond As Boolean
	
	Public Sub FormLoad()
		On Error GoTo ErrorHandler
		
		GBLDebugTrace.ZZStart("frmKRQE:Form_Load")

        ' Only cmdOK sets this True, so any other way of closing reports a cancel.
        LastCond = False '出口条件

		'ロバスト法による回帰直線（2点指定）
		Call pline(System.Math.Log(150) * 100, System.Math.Log(30) * 100, System.Math.Log(1000) * 100, System.Math.Log(150) * 100)
		' Depends on a and b from the pline call just above.
		Call txtPS_Leave(txtPS, New System.EventArgs())

		'回帰例縦軸の単位印字
		If Not PVT_bmp Is Nothing Then PVT_bmp.Dispose()
		' The bitmap is cached so picUNIT_Paint can redraw it on every repaint; any previous
		' bitmap is disposed first.
		PVT_bmp = New Bitmap(picUNIT.Width, picUNIT.Height)
		Dim grp As Graphics = Graphics.FromImage(PVT_bmp)
		Dim unitFont As New System.Drawing.Font("ＭＳ Ｐ明朝", 11)
		SmartPrint_.SmartPrint("[m^3" & "/min]", picUNIT, grp, unitFont, PointsToTwips(picUNIT.Font.SizeInPoints))
		picUNIT.BorderStyle = System.Windows.Forms.BorderStyle.None
		picUNIT.BringToFront()
		grp.Dispose()
		unitFont.Dispose()
		picUNIT.Invalidate()
		Exit Sub
		
ErrorHandler: 
		GBLDebugTrace.TraceBack()
	End Sub

	'機能：ポイントをトゥイップに換算する（1 ポイント = 20 トゥイップ）
	'引数：points ポイント
	'戻値：トゥイップ
	Private Function PointsToTwips(ByVal points As Single) As Single
		PointsToTwips = points * 20
	End Function


	''' <summary>
	''' Reads the already formatted label rather than recomputing, so it returns the last value
	''' txtPS_Leave produced.
	''' </summary>
	Public Sub GetArg(ByRef qe As Integer, ByRef aLastCond As Boolean)
		qe = CType(lblQE.Text, Integer)

        aLastCond = LastCond
	End Sub
	
	'2点指定による回帰直線パラメータ決定
	Private Sub pline(ByRef x1 As Object, ByRef y1 As Object, ByRef x2 As Object, ByRef y2 As Object)
		' For the two points in FormLoad, a = ln(150/30) / ln(1000/150) ≈ 1.609 / 1.897 ≈ 0.848.
		a = (y2 - y1) / (x2 - x1)
		b = y1 - (a * x1)
	End Sub
	
	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
		LastCond = True
		Me.Close()
	End Sub
	
	Private Sub cmdCLOSE_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCLOSE.Click
		LastCond = False
        Me.Close()
	End Sub
	
	Private Sub txtPS_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtPS.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        If KeyCode = System.Windows.Forms.Keys.Enter Then
            txtPS_Leave(txtPS, New System.EventArgs())
        End If
    End Sub
	
	Private Sub txtPS_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtPS.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		eventArgs.KeyChar = Chr(KeyAscii)
		' A key character of 0 is swallowed.
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	Private Sub txtPS_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPS.Leave
		' Text that cannot convert to Integer raises an error here and jumps to TraceBack, leaving
		' lblQE unchanged.
		On Error GoTo ErrorHandler
		
		GBLDebugTrace.ZZStart("frmKRQE:txtPS_LostFocus")
		
		Dim tmp_Ps2 As Object 'ガスタービン連続最大出力の対数値（ｘ）
		Dim qe2 As Object
        Dim tmp_qe2 As Object 'qe値（QE）の対数値
        Dim qetemp As Single
		Dim gokei As Object
		
		gokei = InputManSub.TextBoxNumInvalidRange(txtPS)
		
		'対数にしておく
		qetemp = CType(txtPS.Text, Integer)
		' The ×100 scaling cancels on the way back, so the result is qe = 30 × (Ps/150)^a, rounded
		' to the nearest whole number; for example, Ps 150 gives 30 and Ps 1000 gives 150.
		tmp_Ps2 = System.Math.Log(CDbl(qetemp)) * 100
		
        '入力値に基づく qe（y）計算
        qe2 = a * tmp_Ps2 + b

        '元に戻す
        tmp_qe2 = Int(Math.Exp(qe2 / 100) + 0.5)

        If tmp_qe2 < 0 Then
            tmp_qe2 = 0
        End If

        lblQE.Text = Strf(tmp_qe2, 3, 0)
		Exit Sub
		
ErrorHandler: 
		GBLDebugTrace.TraceBack()
	End Sub

    Dim PVT_bmp As Bitmap
    Private Sub picUNIT_Paint(sender As Object, e As PaintEventArgs) Handles picUNIT.Paint
        If Not PVT_bmp Is Nothing Then
            e.Graphics.DrawImage(PVT_bmp, 0, 0, PVT_bmp.Width, PVT_bmp.Height)
        End If
    End Sub

    Private Sub frmKRQE_Shown(EventSender As Object, EventArgs As EventArgs) Handles Me.Shown
        ' Selects the whole active row of frmKankiNo11's sheet, from column 0 across every column,
        ' then returns focus to this form.
        frmKankiNo11.spdTable_Sheet1.AddSelection(frmKankiNo11.spdTable_Sheet1.ActiveRowIndex, 0, 1, frmKankiNo11.spdTable_Sheet1.ColumnCount)
        Me.Focus()
    End Sub
End Class
