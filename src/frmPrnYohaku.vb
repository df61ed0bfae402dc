' Lets the user set the top and left print margins on an A4 page (297 by 210) and previews them as
' a dashed printable-area rectangle. The rectangle is drawn into a bitmap, and the page control's
' Paint handler stretches that bitmap onto the screen. SetParentForm must come before FormLoad,
' which centres the dialog over that form. FormLoad must come before SetMarginValue, because
' FormLoad fills the spinner array. Every spinner change redraws the preview and copies both
' spinner values into the stored margins. After closing, GetEndStatus returns 1 for OK or 2
' otherwise, and GetMarginValue returns the margins.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Friend Class frmPrnYohaku
	Inherits System.Windows.Forms.Form
	'******************************************************************************
	'　機能：デフォルトフォームの設定
	'　引数：なし
	'　戻値：なし
	'******************************************************************************

	' 状態変数
	Private act As Short
	Private picMouseDown As Short
	' 座標
	Private px As Object
	Private py As Object

	' Form上の位置
	Private PVTyohaku(1) As Short

	'画面制御用コントロールアレイ
	Public lblYohaku(1) As System.Windows.Forms.Label

	Private A4_Long As Short
	Private A4_Short As Short
	''' <summary>
	''' The largest margin that still keeps the fixed area (276 high, A4_FormShort wide) on the
	''' page.
	''' </summary>
	Private Yo_Max(1) As Short

	Private PVTEndStatus As Short
	Private PVTparentFrm As Object
	Private spnYohaku(1) As NumericUpDown
	Private PVTbmp As Bitmap = Nothing

	Public Sub SetParentForm(ByRef parentFrm As Object)
		PVTparentFrm = parentFrm
	End Sub

	Private Sub drawPage()
		' ******************************************************************************
		'       機能: Pageを画面に描画
		'       引数: なし
		' ******************************************************************************
		GBLDebugTrace.ZZEnt("drawPage")

		Dim sai As Short ' ループカウンタ

		Dim oldBmp As Bitmap = PVTbmp
		PVTbmp = New Bitmap(picPage.ClientRectangle.Width, picPage.ClientRectangle.Height)
		If Not oldBmp Is Nothing Then oldBmp.Dispose()
		Dim bmpGr As Graphics = Graphics.FromImage(PVTbmp)

		' 定数位置
		For sai = 0 To 1
			' Reading both spinners here keeps the stored margins in step with the controls, and
			' this is how a spinner change reaches GetMarginValue.
			PVTyohaku(sai) = CShort(spnYohaku(sai).Value)
		Next

		Dim bmpPen As Pen = New Pen(Color.Black, 1)
		bmpPen.DashStyle = Drawing2D.DashStyle.Dash
		Dim x, y, w, h As Single
		' Page units are scaled to bitmap pixels. For example, a left margin of 10 on a
		' 105-pixel-wide bitmap gives x = 10 * 105 / 210 - 1 = 4.
		x = PVTyohaku(1) * PVTbmp.Width / A4_Short - 1
		y = PVTyohaku(0) * PVTbmp.Height / A4_Long - 1
		w = A4_FormShort * PVTbmp.Width / A4_Short - 1
		h = 276 * PVTbmp.Height / A4_Long - 1

		bmpGr.DrawRectangle(bmpPen, x, y, w, h)
		bmpGr.Dispose()
		bmpPen.Dispose()

		' Invalidating makes picPage_Paint show the new bitmap.
		picPage.Invalidate()

		' Shows the margin left over at the bottom and right. For example, a top margin of 10
		' gives 297 - (10 + 276) = 11, and the spinner maximum keeps this from dropping below
		' zero.
		lblYohaku(0).Text = CStr(A4_Long - (PVTyohaku(0) + 276))
		lblYohaku(1).Text = CStr(A4_Short - (PVTyohaku(1) + A4_FormShort))

		GBLDebugTrace.ZZExit("drawPage")
	End Sub

	Private Sub cmdCANCEL_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCANCEL.Click
		PVTEndStatus = 2
		Me.Close()
	End Sub

	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
		On Error GoTo ErrorHandler
		GBLDebugTrace.ZZStart("frmPrnYohaku:cmdOK_Click")

		PVTEndStatus = 1

		Me.Close()
		Exit Sub

ErrorHandler: 
		GBLDebugTrace.TraceBack()
	End Sub

	Public Sub FormLoad()
		Dim sai As Short ' ループカウンタ

		Dim Tmpyohaku(1) As Short
		Dim rtn As Object

		On Error GoTo ErrorHandler
		GBLDebugTrace.ZZStart("frmPrnYohaku:Form_Load()")

		' 画面制御用コントロールアレイ初期化
		mInitCtrlArray()

		' 状態変数
		act = -1
		picMouseDown = 0
		' 終了キー
		PVTEndStatus = 2

		' A4サイズ
		Const A4_RIGHT As Short = 297
		Const A4_LEFT As Short = 210

		A4_Long = A4_RIGHT
		A4_Short = A4_LEFT
		Yo_Max(0) = A4_Long - 276
		Yo_Max(1) = A4_Short - A4_FormShort

		' Spinコントロールの設定

		spnYohaku(0) = _spnYohaku_0
		spnYohaku(1) = _spnYohaku_1

		For sai = 0 To 1
			AddHandler spnYohaku(sai).ValueChanged, AddressOf spnYohaku_Change
		Next

		spnYohaku(0).Maximum = Yo_Max(0)
		spnYohaku(1).Maximum = Yo_Max(1)

		' The stored margins are copied first because setting the first spinner fires drawPage.
		' drawPage overwrites both stored values from the spinners, including the second one,
		' which has not been set yet.
		For sai = 0 To 1
			Tmpyohaku(sai) = PVTyohaku(sai)
		Next

		For sai = 0 To 1
			spnYohaku(sai).Value = CInt(Tmpyohaku(sai))
		Next

		' 定規の位置とか・・・
		drawPage()

		' Form上の位置
		rtn = PVTparentFrm.Left + CObj(PVTparentFrm.width - Me.Width) / 2
		Me.Left = CInt(rtn)
		rtn = PVTparentFrm.Top + CObj(PVTparentFrm.height - Me.Height) / 2
		Me.Top = CInt(rtn)


		act = 1
		Exit Sub

ErrorHandler: 
		GBLDebugTrace.TraceBack()
	End Sub

	Private Sub spnYohaku_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		Dim Index As Short = CShort(VB.Right(CType(eventSender, NumericUpDown).Name, 1))
		drawPage()
	End Sub

	Public Function GetEndStatus() As Short

		GetEndStatus = PVTEndStatus
	End Function

	Public Sub GetMarginValue(ByRef topMargin As Short, ByRef leftMargin As Short)
		topMargin = PVTyohaku(0)
		leftMargin = PVTyohaku(1)
	End Sub

	Public Sub SetMarginValue(ByRef topMargin As Short, ByRef leftMargin As Short)
		Dim sai As Short ' ループカウンタ
		Dim Tmpyohaku(1) As Short

		PVTyohaku(0) = topMargin
		PVTyohaku(1) = leftMargin

		' Copies before setting the spinners, for the same reason as in FormLoad.
		For sai = 0 To 1
			Tmpyohaku(sai) = PVTyohaku(sai)
		Next

		For sai = 0 To 1
			spnYohaku(sai).Value = CInt(Tmpyohaku(sai))
		Next

		drawPage()
	End Sub

	Private Sub picPage_Paint(ByVal EventSender As System.Object, ByVal EventArgs As System.Windows.Forms.PaintEventArgs) Handles picPage.Paint
        If Not PVTbmp Is Nothing Then
            ' The bitmap was made at the client size and is stretched to the control's full size.
            EventArgs.Graphics.DrawImage(PVTbmp, 0, 0, picPage.Width, picPage.Height)
        End If
    End Sub

	Private Sub mInitCtrlArray()
		'**************************************************************************
		'       機能: コントロール配列の初期化
		'     戻り値: なし
		'**************************************************************************
		GBLDebugTrace.ZZEnt("mInitCtrlArray")

		lblYohaku(0) = _lblYohaku_0
		lblYohaku(1) = _lblYohaku_1

		GBLDebugTrace.ZZExit("mInitCtrlArray")
	End Sub
End Class
