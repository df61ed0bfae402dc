''' <summary>
''' Defines one room record for air-conditioning selection, with fixed-width room strings and
''' Integer and Single values. setDataForFilePut prepares the three strings at widths 2, 6 and 20,
''' matching their VBFixedString attributes, before output.
''' </summary>
Module typAcselair
	Public Structure SelAirRoomRec '室種類の判定の変数設定形(FCUMenu.frmFCU関連)(位置情報ファイル：FC)
		Dim Condition As Short  '0:室が選択されていない 1:エアコン 2:FCU 0x10:FCU主 0x11:FCU従
		Dim DiscrimNo As Short   '32b FCUレコードナンバー ' c append 1995/04/12
		<VBFixedString(2)>
		Dim RoomS As String      '重複室記号入力機能 階
		<VBFixedString(6)>
		Dim RoomM As String      '重複室記号入力機能 室記号
		<VBFixedString(20)>
		Dim RoomN As String
		Dim ROOMA As Single
		Dim RoomY As Single
		Dim VN As Integer
		Dim OAn As Integer
		Dim OA As Integer
		Dim SA As Integer
		Dim RA As Integer
		Dim SAID As Short
		Dim SAKei As Integer
		Dim SA2 As Integer
		Dim EXID As Short
		Dim EAKei As Integer
		Dim EA As Integer
		Dim Bala As Integer
		Dim RecNo As Short
		Public Sub setDataForFilePut()
			setDataWithSpace(RoomS, 2)
			setDataWithSpace(RoomM, 6)
			setDataWithSpace(RoomN, 20)
		End Sub
	End Structure
End Module
