''' <summary>
''' Defines two fixed-width air-conditioner selection records. ACPMultiSelectDataRec carries four
''' 13-entry arrays and a 4-entry Pe array. ACPMultiTSelectDataRec carries 2-entry and 2 × 2 tables
''' plus a 92-character Reserve string. Each record has Initialize to allocate its arrays,
''' setDataForFilePut to prepare its fixed strings, and Clone to return a copy with its own arrays.
''' </summary>
Module typAcpsm
	'空調機選定用データレコード
	Public Structure ACPMultiSelectDataRec
		Dim Katashiki As Short       '空調機型式種別（研究所複数入力参照） ’03.6.19
		<VBFixedString(8)>
		Dim Kataban As String        '名称型番
		Dim CapacityC As Integer     '冷房能力
		Dim CapacityH As Integer     '暖房能力
		''' <summary>
		''' VBFixedArray(12) gives 13 entries, the same count as qe, kW and nMotor, while Pe has 4.
		''' </summary>
		<VBFixedArray(12)>
		Dim Tekiyou() As Short       '適用範囲（複数運転機種識別） 0:適不能  1,2:専用外気 3:適用 4,5,6:単系統
		'7,8,9:複数系統 10,11,12:併用系統   '98.7.28

		<VBFixedArray(12)>
		Dim qe() As Short                        '風量(複数主機の場合は、主機群最小風量：他は、Dct容量換算風量)
		<VBFixedArray(3)>
		Dim Pe() As Single                       '静圧(複数主機の場合は、双方の静圧を格納：他は、機内)
		<VBFixedArray(12)>
		Dim kW() As Single                       '消費電力(複数主機の場合は、主機群消費電力とりフレット容量の計： ' rev.6.00   2011/11
		<VBFixedArray(12)>
		Dim nMotor() As Short

		Public Sub Initialize()
			ReDim Tekiyou(12)
			ReDim qe(12)
			ReDim Pe(3)
			ReDim kW(12)
			ReDim nMotor(12)
		End Sub
		'ファイル出力のために構造体の文字列を初期化する
		Public Sub setDataForFilePut()
			setDataWithSpace(Kataban, 8)

		End Sub
		''' <summary>
		''' Initialize runs first so the array slots exist. Each loop's upper bound equals the
		''' matching VBFixedArray bound.
		''' </summary>
		Public Function Clone() As ACPMultiSelectDataRec
			Clone = New ACPMultiSelectDataRec()
			Clone.Initialize()
			Clone.Katashiki = Me.Katashiki
			Clone.Kataban = Me.Kataban
			Clone.CapacityC = Me.CapacityC
			Clone.CapacityH = Me.CapacityH
			For j As Short = 0 To 12
				Clone.Tekiyou(j) = Me.Tekiyou(j)
			Next
			For j As Short = 0 To 12
				Clone.qe(j) = Me.qe(j)
			Next
			For j As Short = 0 To 3
				Clone.Pe(j) = Me.Pe(j)
			Next
			For j As Short = 0 To 12
				Clone.kW(j) = Me.kW(j)
			Next
			For j As Short = 0 To 12
				Clone.nMotor(j) = Me.nMotor(j)
			Next
		End Function
	End Structure
	'***** Remake 2016/01/18
	Public Structure ACPMultiTSelectDataRec
		Dim Katashiki As Short             '空調機型式種別（研究所複数入力参照）
		<VBFixedString(8)>
		Dim Kataban As String             '名称型番
		Dim CapacityC As Integer           '冷房能力
		Dim CapacityH As Integer           '暖房能力
		<VBFixedArray(1)>
		Dim Wgt() As Short
		Dim Tekiyou As Short              '冷却塔
		<VBFixedArray(1)>
		Dim COOLTON() As Single
		<VBFixedArray(1, 1)>
		Dim GNC(,) As Single
		<VBFixedArray(1, 1)>
		Dim GNH(,) As Single
		<VBFixedArray(1)>
		Dim kW() As Single
		''' <summary>
		''' Counting one byte per fixed-length character, this record's fields sum to 164 (18 + 4 +
		''' 2 + 8 + 16 + 16 + 8 + 92). That is the same total as ACPMultiSelectDataRec (18 + 26 + 26
		''' + 16 + 52 + 26).
		''' </summary>
		<VBFixedString(92)>
		Dim Reserve As String

		Public Sub Initialize()
			ReDim Wgt(1)
			ReDim COOLTON(1)
			ReDim GNC(1, 1)
			ReDim GNH(1, 1)
			ReDim kW(1)
		End Sub
		''' <summary>
		''' Prepares both fixed strings, with widths 8 and 92 matching their VBFixedString
		''' attributes.
		''' </summary>
		Public Sub setDataForFilePut()
			setDataWithSpace(Kataban, 8)
			setDataWithSpace(Reserve, 92)
		End Sub
		Public Function Clone() As ACPMultiTSelectDataRec
			Clone = New ACPMultiTSelectDataRec()
			Clone.Initialize()
			Clone.Katashiki = Me.Katashiki
			Clone.Kataban = Me.Kataban
			Clone.CapacityC = Me.CapacityC
			Clone.CapacityH = Me.CapacityH
			Clone.Tekiyou = Me.Tekiyou
			For j As Short = 0 To 1
				Clone.Wgt(j) = Me.Wgt(j)
			Next
			For j As Short = 0 To 1
				Clone.COOLTON(j) = Me.COOLTON(j)
			Next
			For j As Short = 0 To 1
				For k As Short = 0 To 1
					Clone.GNC(j, k) = Me.GNC(j, k)
				Next k
			Next j
			For j As Short = 0 To 1
				For k As Short = 0 To 1
					Clone.GNH(j, k) = Me.GNH(j, k)
				Next k
			Next j
			For j As Short = 0 To 1
				Clone.kW(j) = Me.kW(j)
			Next
			Clone.Reserve = Me.Reserve
		End Function
	End Structure
End Module
