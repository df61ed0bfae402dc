' Decides when a recurring warning is due and lets the user set how many days apart it appears.
' Two registry settings under RALDAVAN/W12910 are shared: Interval, a day count clamped to 0 to 62
' wherever the form shows or saves it, and LastWarnDate, a yyyyMMdd string. FormLoad seeds any
' missing setting, Activated stamps today as the last warning date, Disp compares today with the
' last date plus the interval, and closing after OK saves the edited interval.
Option Strict Off
Option Explicit On
Friend Class frmNearLimit
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' 2 after FormLoad and 1 once OK is pressed; closing saves the interval only when it is 1.
	''' </summary>
	Private PVT_Cond As Short
	
	Public Property Cond() As Short
		Get
			Return PVT_Cond
		End Get
		Set(ByVal Value As Short)
			' Zero forces the interval box to 0 and locks it; any other value only unlocks it.
			If Value = 0 Then
				txtInterval.Text = "0"
				txtInterval.Enabled = False
			Else
				txtInterval.Enabled = True
			End If
		End Set
	End Property
	
	''' <summary>
	''' 次に警告メッセージを表示するかの確認を行います。
	''' </summary>
	Public ReadOnly Property Disp() As Boolean
		Get
			Dim lngInterval As Short
			Dim strLastWarnDate As String
			Dim dtLastWarnDate As Date
			Dim dbTmp As Double
			
			'表示間隔を読込み
			strLastWarnDate = GetSetting("RALDAVAN", "W12910", "Interval", "*")
			' Expects LastWarnDate in yyyyMMdd form, as FormLoad and Activated write it.
			lngInterval = CType(Strf_.ChgVal(strLastWarnDate), Short)
			
			'前回警告を表示した日を読込み
			strLastWarnDate = GetSetting("RALDAVAN", "W12910", "LastWarnDate", "*")
			'文字列を日付型に変換
			dtLastWarnDate = CType(Microsoft.VisualBasic.Left(strLastWarnDate, 4) & "/" & Mid(strLastWarnDate, 5, 2) & "/" & Mid(strLastWarnDate, 7, 2), Date)
			' The due date is FromOADate(interval) plus the last date's OA serial S in days, i.e.
			' the OA base date plus S plus interval, which is interval days after the last
			' warning; with interval 3 it is the third day after it, and with 0 it is the last
			' date itself, so the warning is due again that same day.
			dbTmp = dtLastWarnDate.ToOADate()
			'表示する日まで加算
			dtLastWarnDate = DateAdd(DateInterval.Day, dbTmp, DateTime.FromOADate(CDbl(lngInterval)))
			'表示する日に達していないならFalse
			If Today < dtLastWarnDate Then
				Disp = False
				Exit Property
			End If
			
			Disp = True
			
		End Get
	End Property
	
	
	''' <summary>
	''' Leaves PVT_Cond as FormLoad set it, so closing will not save the interval.
	''' </summary>
	Private Sub cmdCANCEL_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCANCEL.Click
		'結果が空でキャンセル
		Me.Visible = False
	End Sub
	
	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
		' OK only hides the form, so the interval is saved later in FormClosing, which checks this
		' flag.
		PVT_Cond = 1
		Me.Visible = False
	End Sub
	
	Public Sub FormLoad()
		
		Dim strInterval As String
		Dim strLastWarnDate As String
		Dim lngInterval As Short
		
		PVT_Cond = 2
		'強制後付
		Me.Text = My.Application.Info.ProductName
		
		'警告を表示した日と間隔を読込み
		strInterval = GetSetting("RALDAVAN", "W12910", "Interval", "*")
		strLastWarnDate = GetSetting("RALDAVAN", "W12910", "LastWarnDate", "*")
		
		If strInterval = "*" Then
			'間隔の初期設定が無ければ毎日警告を出す
			txtInterval.Text = "0"
			strInterval = "0"
			SaveSetting("RALDAVAN", "W12910", "Interval", strInterval)
		Else
			'間隔数値チェック
			lngInterval = CType(Strf_.ChgVal(strInterval), Short)
			If lngInterval < 0 Then lngInterval = 0
			' Out-of-range stored values are clamped for display only; the stored setting is not
			' rewritten here.
			If lngInterval > 62 Then lngInterval = 62
			
			txtInterval.Text = CStr(lngInterval)
		End If
		
		If strLastWarnDate = "*" Then
			'前回警告を表示した日が無ければ　２か月前の日付をいれる
			'本日を獲得するため強制的に２か月前から表示される
			strLastWarnDate = Format(DateAdd(DateInterval.Day, -62, Today), "yyyyMMdd")
			' Going back 62 days matches the largest allowed interval, so Disp reports the warning
			' as due on first run whatever interval is set.
			SaveSetting("RALDAVAN", "W12910", "LastWarnDate", strLastWarnDate)
		End If
		
	End Sub
	
	''' <summary>
	''' Every activation restarts the countdown by recording today as the last warning date.
	''' </summary>
	Private Sub frmNearLimit_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
		Dim strLastWarnDate As String
		'本日の日付を警告を表示した日の設定にする
		strLastWarnDate = Format(Today, "yyyyMMdd")
		SaveSetting("RALDAVAN", "W12910", "LastWarnDate", strLastWarnDate)
	End Sub
	
	Private Sub frmNearLimit_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		' The Cancel value is written back unchanged, so closing is never blocked here.
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
		'OKであれば間隔数値チェック
		If PVT_Cond = 1 Then
			Dim strInterval As String
			Dim lngInterval As Short
			' Clamped again before saving, e.g. 100 becomes 62 and -5 becomes 0.
			lngInterval = CType(Strf_.ChgVal(txtInterval.Text), Short)
			If lngInterval < 0 Then lngInterval = 0
			If lngInterval > 62 Then lngInterval = 62
			strInterval = CStr(lngInterval)
			SaveSetting("RALDAVAN", "W12910", "Interval", strInterval)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	Private Sub txtInterval_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtInterval.Leave
		Dim lngInterval As Short
		' Normalizes the typed text on focus loss so the box always shows a whole value from 0 to
		' 62.
		lngInterval = CType(Strf_.ChgVal(txtInterval.Text), Short)
		If lngInterval < 0 Then lngInterval = 0
		If lngInterval > 62 Then lngInterval = 62
		txtInterval.Text = CStr(lngInterval)
	End Sub
End Class
