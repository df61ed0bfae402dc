' Lets the user pick one of four constants with radio buttons, reading each button's value from
' the last two characters of its text. The caller runs FormLoad to fill optTeisu and wire the
' handlers, then SetArg to seed tei and check the matching button, and after the form closes reads
' GetEndStatus and GetArg. Checking a button overwrites tei at once, so GetArg returns the last
' checked value whether OK or Cancel closed the form.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Friend Class frmKSelEXTeisu
	Inherits System.Windows.Forms.Form

	'空調概算計算書№6のコントロールをグループ化するアレイ
	Public optTeisu(3) As System.Windows.Forms.RadioButton
	'処理成功、失敗フラグ
	Private LastCond As Boolean
	Private tei As Short

	Public Sub SetArg(ByRef atei As Short)
		''*** 作業エリアに収納
		tei = atei

		'選択されたラジオボタンを標示
		Dim i As Short
		For i = 0 To 3
			' Needs FormLoad first, or optTeisu holds Nothing. A text ending in "12" matches tei =
			' 12; if no button matches, none is checked and tei keeps the passed value.
			If CShort(VB.Right(optTeisu(i).Text, 2)) = tei Then
				optTeisu(i).Checked = True
				Exit Sub
			End If
		Next i

	End Sub

	'引数取り出し用関数
	Public Sub GetArg(ByRef atei As Short)
		atei = tei
	End Sub

	'処理成功、失敗を返す
	Public Function GetEndStatus() As Boolean
		GBLDebugTrace.ZZEnt("GetEndStatus")
		GetEndStatus = LastCond
		GBLDebugTrace.ZZExit("GetEndStatus")
	End Function

	'キャンセルボタン押下時の処理
	Private Sub cmdCANCEL_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCANCEL.Click
		LastCond = False
		Me.Close()
	End Sub

	'OKボタン押下時の処理
	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
		LastCond = True
		Me.Close()
	End Sub

	'フォームロード前の処理
	Public Sub FormLoad()
		LastCond = False

		'コントロール配列の初期化
		Call mInitCtrlArray()
	End Sub

	'定数データの設定
	Private Sub optTeisu_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		' Checked is read late-bound under Option Strict Off; buttons being unchecked also raise
		' this event and are skipped here.
		If eventSender.Checked Then
			Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(eventSender)
			If optTeisu(Index).Checked Then
				tei = VB.Right(optTeisu(Index).Text, 2)
			End If
		End If
	End Sub

	Private Sub frmKSelEXTeisu_Shown(ByVal EventSender As System.Object, ByVal EventArgs As System.EventArgs) Handles MyBase.Shown
		' Selects the whole active row of frmKankiNo6's sheet across all its columns.
		frmKankiNo6.spdTable_Sheet1.AddSelection(frmKankiNo6.spdTable_Sheet1.ActiveRowIndex, 0, 1, frmKankiNo6.spdTable_Sheet1.ColumnCount)

		Me.Focus()
	End Sub

	'コントロール配列の初期化
	Private Sub mInitCtrlArray()
		GBLDebugTrace.ZZEnt("mInitCtrlArray")
		optTeisu(0) = _optTeisu_0
		optTeisu(1) = _optTeisu_1
		optTeisu(2) = _optTeisu_2
		optTeisu(3) = _optTeisu_3
		' Removing before adding keeps one subscription per button if FormLoad runs again.
		RemoveHandler _optTeisu_0.CheckedChanged, AddressOf optTeisu_CheckedChanged
		RemoveHandler _optTeisu_1.CheckedChanged, AddressOf optTeisu_CheckedChanged
		RemoveHandler _optTeisu_2.CheckedChanged, AddressOf optTeisu_CheckedChanged
		RemoveHandler _optTeisu_3.CheckedChanged, AddressOf optTeisu_CheckedChanged
		AddHandler _optTeisu_0.CheckedChanged, AddressOf optTeisu_CheckedChanged
		AddHandler _optTeisu_1.CheckedChanged, AddressOf optTeisu_CheckedChanged
		AddHandler _optTeisu_2.CheckedChanged, AddressOf optTeisu_CheckedChanged
		AddHandler _optTeisu_3.CheckedChanged, AddressOf optTeisu_CheckedChanged
		GBLDebugTrace.ZZExit("mInitCtrlArray")
	End Sub
End Class
