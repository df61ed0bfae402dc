' Counts rooms that need a selection, sends popup menu clicks to the form's button handlers,
' scales the form for DPI on load, and fills the panel control array. GetRoom reads one room
' record by the record number stored for the given index. It adds to the shared counter PVT_Sentei
' only when no zone and no branch entry of that room qualifies.
Option Strict Off
Option Explicit On

Imports ACE_R3.MathUtility
Imports ACE_R3.Utility

Partial Friend Class frmMSelKeito
	Inherits System.Windows.Forms.Form
	'UPGRADE_NOTE: 集約セット作成対象取得用のオートマチックプロパティ用変数 を追加しました。 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="8C78EAFA-7948-4559-9A35-48FF2531CE8E"'

	Private Sub GetRoom(ByRef NoRm As Short)
		
		' Each ZZEnt call is paired with a ZZExit under the same name at the end of the procedure,
		' so the routine has no early return.
		With AppMain.GBLDebugTrace
			Dim ExitName As String
			Dim ENTNAME As String = "GetRoom"
			.ZZEnt(ENTNAME)
			
			Dim RoomExtra As typAcr.RoomConditionRec
			Dim ZoneExtra As typAcz.RoomZoneRec
			RoomExtra.Initialize()
			ZoneExtra.Initialize()
			
			Dim AnsNum As Short = 0 'UPGRADE_WARNING: オブジェクト AnsNum の既定のプロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"' をクリックしてください。
			' Fills RoomExtra and ZoneExtra from the room record whose number is stored in
			' GBL_SELROOM(NoRm).
			Dim Ret As Short = SelRoomSub.RdWtRoom(1, 11, 0, gblAce.GBL_SELROOM(NoRm).RecNo, RoomExtra, ZoneExtra)
			
			' A negative result is treated as a failed read, and PVT_Sentei is left unchanged.
			If Ret < 0 Then
				AnsNum = Ret
			Else
				Dim i As Short
				Dim ZoneNum As Short = 0
				
				' Checks zone slots 0 to 4 and stops at the first one with a DirectNo other than
				' -1, a SenteiFlag of 0, and a true ChkSanteiTaishou result.
				For i = 0 To 4
					If (ZoneExtra.Zone(i).DirectNo <> -1) And (ZoneExtra.SenteiFlag(i) = 0) And (AceMInpRoom.ChkSanteiTaishou(ZoneExtra.Zone(i))) Then
						ZoneNum = 1
						Exit For
					End If
				Next i
				'分岐データにゾーンが１つでも系統OFFならカウントする。
				If (typAck.gblIsMPacGUnitR(gblAce.GBL_KEITOU, 2)) And (ZoneExtra.SenteiFlagGU = 0) And (AceMInpRoom.ChkSanteiTaishouGUR(RoomExtra)) Then
					ZoneNum = 1
				End If
				'ゾーンデータがすべて系統OFFならカウントしない
				If ZoneNum = 0 Then
					' For example, if every zone has DirectNo -1 and the branch check fails,
					' PVT_Sentei goes from 2 to 3.
					PVT_Sentei = PVT_Sentei + 1
				End If
			End If
			ExitName = "GetRoom"
			.ZZExit(ExitName)
		End With
		
	End Sub
	Private Sub PopupMSelKeito_Edit_Click(ByVal EventSender As System.Object, ByVal EventArgs As System.EventArgs) Handles PopupMSelKeito_Edit0.Click, PopupMSelKeito_Edit1.Click, PopupMSelKeito_Edit2.Click, PopupMSelKeito_Edit3.Click
		' The Is test compares object identity, so a sender that matches none of the four items
		' does nothing.
		If EventSender Is PopupMSelKeito_Edit0 Then
			' Passes the matching button as the sender, so the handler runs as if that button had
			' been clicked.
			cmdNEW_Click(cmdNEW, New System.EventArgs())
		ElseIf EventSender Is PopupMSelKeito_Edit1 Then 
			cmdModify_Click(cmdModify, New System.EventArgs())
		ElseIf EventSender Is PopupMSelKeito_Edit2 Then 
			cmdDELETE_Click(cmdDELETE, New System.EventArgs())
		ElseIf EventSender Is PopupMSelKeito_Edit3 Then 
			cmdSYOZOKU_Click(cmdSYOZOKU, New System.EventArgs())
		End If
	End Sub
	
	Private Sub PopupMPrnKeito_Select_Click(ByVal EventSender As System.Object, ByVal EventArgs As System.EventArgs) Handles PopupMPrnKeito_Select0.Click, PopupMPrnKeito_Select1.Click, PopupMPrnKeito_Select2.Click, PopupMPrnKeito_Select3.Click
		If EventSender Is PopupMPrnKeito_Select0 Then
			cmdPrnSel_Click(cmdPrnSel, New System.EventArgs())
		ElseIf EventSender Is PopupMPrnKeito_Select1 Then 
			cmdPrnDel_Click(cmdPrnDel, New System.EventArgs())
		ElseIf EventSender Is PopupMPrnKeito_Select2 Then 
			cmdMultiSelRoom_Click(cmdMultiSelRoom, New System.EventArgs())
		ElseIf EventSender Is PopupMPrnKeito_Select3 Then 
			cmdMakerInfo_Click(cmdMakerInfo, New System.EventArgs())
		End If
	End Sub
	Private Sub frmMSelKeito_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		' The flag makes the DPI scaling run once, even if Load is raised again.
		If Not PVTDPIResize Then
			DPIUtil.AllResizeByDPI(Me, False)
			PVTDPIResize = True
		End If
	End Sub
	Private Sub mInitCtrlArray()
		With AppMain.GBLDebugTrace
			Dim ExitName As String
			Dim ENTNAME As String = "mInitCtrlArray"
			.ZZEnt(ENTNAME)
			
			' Code that indexes pnlButton reaches the designer panels only after these assignments
			' have run.
			pnlButton(0) = _pnlButton_0
			pnlButton(1) = _pnlButton_1
			
			ExitName = "mInitCtrlArray"
			.ZZExit(ExitName)
		End With
	End Sub
End Class
