' Lists choices in a spreadsheet grid and pushes the number from the chosen row into the
' personnel-density field of a calling form. OK, double-click or Enter each pass the row to
' SetNum, then close the dialog. OwnerForm picks the target form. SetNum fires that field's Leave
' handler so the caller reacts as if the value were typed. FormLoad resets activation state and
' selects the active row, then the Activated event focuses the grid once.
Option Strict Off
Option Explicit On

Friend Class frmKRhito
	Inherits System.Windows.Forms.Form
	Private FrmActivateFlag As Short 'フォームのアクティベイト用フラグ
	Private PVT_OForm As Short '人員密度設定フォームの処理（3 -- frmKankiNo3 ／ それ以外 -- frmKankiNo2）
	Private PVT_IsExecActivated As Boolean 'Activate動作中判定フラグ
	Private PVTDPIResize As Boolean = False

	Public WriteOnly Property OwnerForm() As Short
		Set(ByVal Value As Short)
			PVT_OForm = Value
		End Set
	End Property

	''' <summary>
	''' Row is 1-based. The value is the text between the first "(" and ")" of column 1. For
	''' example, "A (0.20)" gives Mid(str1, 4, 4) = "0.20", so S_ = 0.2.
	''' </summary>
	Private Sub SetNum(ByRef Row As Integer)
		Dim str1 As String
		Dim S_ As Single
		Dim ss1, ss2 As Short
		str1 = vaSpread1_Sheet1.Cells(Row - 1, 1).Text
		ss1 = InStr(str1, "(")
		ss2 = InStr(str1, ")")
		S_ = CSng(Mid(str1, ss1 + 1, ss2 - ss1 - 1))

		'人員密度値の表示処理
		If PVT_OForm = 3 Then
			frmKankiNo3.txtMitsudo.Text = Strf_.strform(S_, 4, 2)
			' Calling Leave directly makes the owning form validate and recalculate with the new
			' value.
			Call frmKankiNo3.txtMitsudo_Leave(frmKankiNo3.txtMitsudo, New System.EventArgs())
		Else
			frmKankiNo2.txtN(1).Text = Strf_.strform(S_, 4, 2)
			Call frmKankiNo2.txtN_Leave(frmKankiNo2.txtN(1), New System.EventArgs())
		End If
	End Sub

	Private Sub cmdCLOSE_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCLOSE.Click
		vaSpread1.Focus()
		Me.Close()
	End Sub

	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
		' With no active row nothing happens and the dialog stays open.
		If vaSpread1_Sheet1.ActiveRowIndex >= 0 Then
			On Error GoTo Err_
			AppMain.GBLDebugTrace.ZZStart("frmKRhito:cmdOK_Click")

			' Adds one because ActiveRowIndex is 0-based while SetNum expects a 1-based row.
			SetNum(vaSpread1_Sheet1.ActiveRowIndex + 1)
			Me.Close()
			Exit Sub
Err_:
			AppMain.GBLDebugTrace.TraceBack()
			Exit Sub
		End If
	End Sub

	Public Sub FormActivated()
		' FormLoad sets this flag to 0, so the grid is focused only on the first activation after
		' each load.
		If FrmActivateFlag = 0 Then
			vaSpread1.Focus()
			FrmActivateFlag = 1
		End If
	End Sub

	Public Sub FormLoad()
		'DPIがOFFの時のみ保存されている値により再設定する

		If PVTDPIResize = False Then
			DPIUtil.AllResizeByDPI(Me, True)
			PVTDPIResize = True
		End If

		'アクティベイト用フラグを初期化
		FrmActivateFlag = 0
		vaSpread1_Sheet1.SetActiveCell(vaSpread1_Sheet1.ActiveRowIndex, vaSpread1_Sheet1.ActiveColumnIndex)
		' Highlights the whole active row across every column.
		vaSpread1_Sheet1.AddSelection(vaSpread1_Sheet1.ActiveRowIndex, 0, 1, vaSpread1_Sheet1.ColumnCount)

		'Spreadの初期設定
		AppUtilForDotNet.setSPDDefaultCursor(vaSpread1)
		'フォームSpreadの色
		AppUtilForDotNet.spdInitFor5_0J(Me, Me.Name)
	End Sub

	Private Sub vaSpread1_CellDoubleClick(ByVal EventSender As System.Object, ByVal EventArgs As FarPoint.Win.Spread.CellClickEventArgs) Handles vaSpread1.CellDoubleClick
		' Double-clicks on column headers choose nothing.
		If EventArgs.ColumnHeader Then
			Exit Sub
		End If
		On Error GoTo Err_
		AppMain.GBLDebugTrace.ZZStart("frmKRhito:vaSpread1_DblClick")
		SetNum(EventArgs.Row + 1)

		vaSpread1.Focus()

		Close()
		Exit Sub
Err_:
		AppMain.GBLDebugTrace.TraceBack()
	End Sub
	Private Sub vaSpread1_KeyDown(ByVal sender As Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles vaSpread1.KeyDown
		Dim KeyCode As Short = eventArgs.KeyCode

		If KeyCode = System.Windows.Forms.Keys.Enter AndAlso vaSpread1_Sheet1.ActiveRowIndex >= 0 Then
			SetNum(vaSpread1_Sheet1.ActiveRowIndex + 1)
			vaSpread1.Focus()
			Me.Close()
		End If
	End Sub

	'Activate動作中判定フラグ
	Public Property gblsExecActivated() As Boolean
		Get
			Return PVT_IsExecActivated
		End Get
		Set(ByVal Value As Boolean)
			PVT_IsExecActivated = Value
		End Set
	End Property

	Private Sub frmKRhito_Activated(ByVal EventSender As Object, ByVal EventArgs As System.EventArgs) Handles Me.Activated
		'Activate動作中でなければ
		If Not (PVT_IsExecActivated) Then
			'Activate動作中にする
			PVT_IsExecActivated = True
			'フォームがアクティベイトされた時に起動
			Call FormActivated()
		End If
	End Sub
End Class
