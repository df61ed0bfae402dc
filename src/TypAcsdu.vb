''' <summary>
''' Defines the fixed-length record of the desiccant air-conditioning system file and its
''' identifying constants. It is laid out like the double-coil record: a Short, then SDUInformRec1,
''' SDUInformRec2 and SDUInformRec3. Only SDUInformRec3 holds arrays, so SDUInformRec.Initialize and
''' Clone delegate to it, while the two numeric sub-records are copied by plain assignment.
''' </summary>
Module TypAcsdu
	' **************************************************************************
	' *   デシカント空調システムファイルレイアウト
	' ***************************************************************************
	Public Const SYSNAME_SDU As String = "デシカント空調システム"
	Public Const SYUKEI_SDU As Integer = 60101 'システムコード
	Public Const ITYPE_SDU As Short = 6     'システムタイプ
	Public Const CHAINFLAG_SDU As Short = 106  '連鎖ファイル名(COBAS-DⅡ)

	' <システムユニークな構造体定義>
	' *******************************************************************
	Public Const SDUInformRecLength As Integer = 494   'レコード長（空調システムファイル）
	''' <summary>
	''' The record length of 494 is 2 for DiscrimNo plus 80, 172 and 240 from the three sub-record
	''' lengths below. A field change in any sub-record must be reflected both in that sub-record's
	''' constant and in this total.
	''' </summary>
	Public Structure SDUInformRec             '構造体（空調システムファイル）
		Dim DiscrimNo As Short
		Dim Ventirate As SDUInformRec1
		Dim Capacity As SDUInformRec2
		Dim AirPicture As SDUInformRec3
		Public Sub Initialize()
			AirPicture.Initialize()
		End Sub
		Public Function Clone() As SDUInformRec
			Clone = New SDUInformRec()
			Clone.Initialize()
			Clone.DiscrimNo = Me.DiscrimNo
			Clone.Ventirate = Me.Ventirate
			Clone.Capacity = Me.Capacity
			Clone.AirPicture = Me.AirPicture.Clone()
		End Function
	End Structure
	''' <summary>
	''' Nineteen 4-byte Single/Integer fields (76) plus the Shorts Kashitsu and Hour (4).
	''' </summary>
	Public Const SDUInformRec1Length As Integer = 80
	''' <summary>
	''' Forty-two 4-byte fields (168), including the two Kashitu temperatures at the end, plus the
	''' Shorts KeisanKubun and RegHkind (4).
	''' </summary>
	Public Const SDUInformRec2Length As Integer = 172
	''' <summary>
	''' Twenty AirState entries. There is no Cdt, unlike DCUInformRec3, which is why this is 4 less
	''' than DCUInformRec3Length.
	''' </summary>
	Public Const SDUInformRec3Length As Integer = 240
	Public Structure SDUInformRec3      '構造体（空調時の状態値）
		<VBFixedArray(9)>
		Dim Airc() As typAcu.AirState
		<VBFixedArray(9)>
		Dim Airh() As typAcu.AirState
		''' <summary>
		''' Allocates Airc and Airh with indices 0 to 9 to match VBFixedArray(9). Both stay Nothing
		''' until this is called.
		''' </summary>
		Public Sub Initialize()
			ReDim Airc(9)
			ReDim Airh(9)
		End Sub
		''' <summary>
		''' Copies the entries into freshly allocated arrays so the copy shares no array with the
		''' source.
		''' </summary>
		Public Function Clone() As SDUInformRec3
			Clone = New SDUInformRec3()
			Clone.Initialize()
			For j As Short = 0 To 9
				Clone.Airc(j) = Me.Airc(j)
			Next
			For j As Short = 0 To 9
				Clone.Airh(j) = Me.Airh(j)
			Next
		End Function
	End Structure
	Public Structure SDUInformRec1
		Dim t3c As Single
		Dim rh3c As Single
		Dim qhlp As Single
		Dim Qp As Single
		Dim x4c As Single
		Dim hatsugenC As Single
		Dim x5c As Single
		Dim t3h As Single
		Dim raitW As Single
		Dim hatsugenH As Single
		Dim x5h As Single
		Dim OAtot As Integer
		Dim QRA As Integer
		Dim Kashitsu As Short
		Dim Kashikou As Single
		Dim Hour As Short
		Dim t4cDB As Single
		Dim x4cX As Single
		Dim t6cDB As Single
		Dim t6hDB As Single
		Dim x6hX As Single
	End Structure

	Public Structure SDUInformRec2
		Dim KeisanKubun As Short
		Dim qc As Single
		Dim qh As Single
		Dim qcr As Single
		Dim Hc As Integer
		Dim cK4 As Single
		Dim Hh As Integer
		Dim hK4 As Single
		Dim Hcr As Integer
		Dim cK4r As Single
		Dim tcw As Single
		Dim tww As Single
		Dim dtwc As Single
		Dim dtwh As Single
		Dim Water As Single
		Dim twwr As Single
		Dim dtwhr As Single
		Dim Waterr As Single
		Dim tcDB As Single
		Dim tcWB As Single
		Dim thDB As Single
		Dim thWB As Single
		Dim thDBr As Single
		Dim thWBr As Single
		Dim Gs As Single
		Dim GT As Single
		Dim RegHkind As Short
		Dim RegHDB As Single
		Dim RegHQ As Integer
		Dim RegHSteam As Integer
		Dim RegHR As Single
		Dim KoritsuSL As Single
		Dim cK4DRotor As Single
		Dim cK5DRotor As Single
		Dim KoritsuSLN As Single
		Dim KoritsuWL As Single
		Dim hK4DRotor As Single
		Dim hK5DRotor As Single
		Dim tcDBDRotor As Single
		Dim tcWBDRotor As Single
		Dim thDBDRotor As Single
		Dim thWBDRotor As Single

		' #### add 2017/02/14 再熱後の気温の追加（デシカント時のみ）####
		Dim thDBKashitu As Single
		Dim thWBKashitu As Single
		' #############################################################
	End Structure
	' *******************************************************************


	Public gblIsSDU As Boolean
End Module
