''' <summary>
''' Defines RoomConditionRec and the records it nests: RoomRec, RoomAirRec, AirConRec, two
''' ACVentilateRec entries and a VrmRec. It also holds their byte-length constants and the code
''' values for ACN.Calc and VrmRec.Syubetu. RoomConditionRecLength 251 is 2 + 2 + 40 + 40 + 72 + 2 ×
''' 26 + 41 + 2. ACV is the only array, so RoomConditionRec alone needs Initialize, and its
''' setDataForFilePut reaches the fixed strings through ROOM.
''' </summary>
Module typAcr
	' 室名称構造体
	Public Const RoomRecLength As Integer = 40
	''' <summary>
	''' Two, six and twenty fixed characters (28) plus three Singles (12) give RoomRecLength 40.
	''' </summary>
	Public Structure RoomRec
		<VBFixedString(2)>
		Dim Kai As String      '階
		<VBFixedString(6)>
		Dim Kigou As String    '室記号
		<VBFixedString(20)>
		Dim Meisyou As String  '室名称
		Dim MENSEKI As Single  '先付面積
		Dim TAKASA As Single   '天井高さ
		Dim Youseki As Single  '用積
		'ファイル出力のために構造体の文字列を初期化する
		Public Sub setDataForFilePut()
			setDataWithSpace(Kai, 2)
			setDataWithSpace(Kigou, 6)
			setDataWithSpace(Meisyou, 20)
		End Sub
	End Structure
	'室名称と運転時間tag
	' rev.2.1 2013/04/16 ACVと名前が被る為ACを改名
	Public Const RoomAirRecLength As Integer = 40
	''' <summary>
	''' Sizes follow from field types. RoomAirRec is ten Singles (40). AirConRec is ten Shorts (20)
	''' and thirteen 4-byte fields (52). ACVentilateRec is one Short and six 4-byte fields (26).
	''' VrmRec is three Bytes, five Shorts and seven 4-byte fields (41).
	''' </summary>
	Public Const AirConRecLength As Integer = 72
	Public Const ACVentilateRecLength As Integer = 26
	Public Const VrmRecLength As Integer = 41

	Public Structure RoomConditionRec
		Dim Cond As Short
		Dim MECHRecNo As Short
		Dim ROOM As RoomRec
		Dim RoomIn As RoomAirRec
		Dim ACN As AirConRec
		<VBFixedArray(1)>
		Dim ACV() As ACVentilateRec
		Dim VRM As VrmRec
		' rev.2.2 2013/04/19
		Dim ZoneRecNo As Short
		Public Sub Initialize()
			' Allocates the two ACV entries at indices 0 and 1. The other nested records have no
			' arrays and need no set-up.
			ReDim ACV(1)
		End Sub
		'ファイル出力のために構造体の文字列を初期化する
		Public Sub setDataForFilePut()
			' RoomRec is the only nested record with fixed-length strings, so this single call
			' covers the whole record.
			ROOM.setDataForFilePut()
		End Sub
		''' <summary>
		''' Nested records other than ACV contain only numbers and strings, so assignment copies
		''' them. ACV is rebuilt by Initialize and then filled entry by entry.
		''' </summary>
		Public Function Clone() As RoomConditionRec
			Clone = New RoomConditionRec()
			Clone.Initialize()
			Clone.Cond = Me.Cond
			Clone.MECHRecNo = Me.MECHRecNo
			Clone.ROOM = Me.ROOM
			Clone.RoomIn = Me.RoomIn
			Clone.ACN = Me.ACN
			For j As Short = 0 To 1
				Clone.ACV(j) = Me.ACV(j)
			Next
			Clone.VRM = Me.VRM
			' rev.2.2 2013/04/19
			Clone.ZoneRecNo = Me.ZoneRecNo
		End Function
	End Structure

	'換気量（SA/OA/ex/返り）
	Public Structure ACVentilateRec
		Dim qv As Integer
		Dim VNum As Short
		Dim V1 As Integer
		Dim Qrc As Integer
        '20180118 追加
        Dim dth As Single
        Dim Qrh As Integer
        Dim Qr As Integer
    End Structure

    Public Structure AirConRec
        'レコードナンバー'93/10/14
        Dim DiscrimNo As Short
        Dim DiscrimNoM As Short
        '計算区分
        Dim Calc As Short
        '冷房系統数
        Dim FCU1 As Short
        Dim FCU2 As Short
        Dim FCU3 As Short
        Dim FCU4 As Short

        '計算室温(meisho側の実行に必要)'94/10/22
        Dim MITSUDO As Single
        '熱源ON割増係数(meisho側の実行に必要)'94/10/22
        Dim NHITO As Short
        '外気負荷低減係数(meisho側の実行に必要)'94/10/22
        Dim GAIKI As Single

        '外気量
        Dim OAman As Integer
        Dim OAn As Integer
        Dim OA As Integer
        Dim OAZero As Short
        Dim ZenkoritsuS As Single
        Dim ZenkoritsuW As Single
        Dim KouritsuS As Single
        Dim KouritsuW As Single

        Dim SUKIFUUW As Single
        Dim FUUW As Single
        Dim KOUW As Single
        Dim GaikiHenko As Short 'air1-11で起動した場合0 それ以外で1
        Dim woX As Single
	End Structure
	' ACN.Calc: 1/4 冷暖とも, 2/5 冷房のみ, 3/6 暖房のみ. Callers test each pair together, so which group is SHORT is a guess.
	Public Const ACN_CALC_COOLING As Short = 2
	Public Const ACN_CALC_WARMING As Short = 3
	Public Const ACN_CALC_COOLSHORT As Short = 5
	Public Const ACN_CALC_HEATSHORT As Short = 6
	' ACN.Calc as 計算区分 (frmMDCU): 1/4 冷暖とも, 2/5 冷房のみ, 3/6 暖房のみ
	Public Enum KeisanKubun As Short
		SAM1 = 1
		SAM2 = 2
		FCU3 = 3
		SAM4 = 4
		SAM5 = 5
		FCU6 = 6
	End Enum

	'内部発熱中間ファイル（ｐａｒａｍ側出力）
	Public Structure RoomAirRec
		Dim RSDB As Single     '居室_DB
		Dim RSRH As Single     '居室_RH
		Dim rsh As Single
		Dim RSX As Single      '居室_X
		Dim RSWB As Single     '居室_Wb
		Dim RWDB As Single     '        器具発熱量
		Dim RWRH As Single
		Dim rwh As Single
		Dim RWX As Single
		Dim RWWB As Single
	End Structure

	Public Const RoomConditionRecLength As Integer = 251
	''' <summary>
	''' Shorter alias that always equals RoomConditionRecLength.
	''' </summary>
	Public Const RLEN As Integer = RoomConditionRecLength

	Public Structure VrmRec
		Dim Syubetu As Byte               ''1:33/34型排気量制御
		Dim FukaKouryo As Byte
		Dim KeisanNo As Short
		Dim KeisanID As Short
		Dim EXKeitouID As Short
		Dim EXKeisan As Integer
		Dim EXKettei As Integer
		Dim SAKeitouID As Short
		Dim SAKeisan As Integer
		Dim SAKettei As Integer
		' 2017/01/16 VRM/VAVも1つの系統のレコードを複数持てるよう変更
		Dim DiscrimNo As Short
		Dim Balance As Integer
		Dim Kaisu As Single
		Dim Calckind As Byte        '冷房軸なら1,暖房軸なら2
		Dim GAIKI As Single          '風量変動率
	End Structure
	' VrmRec.Syubetu: 1 給排気とも, 2 給気のみ, 3 排気のみ
	Public Enum Syubetu As Byte
		''' <summary>
		''' Backed by Byte so it matches the type of the VrmRec.Syubetu field.
		''' </summary>
		Haitui = 1
		Sekisetu = 2
		Kyousei = 3
	End Enum
End Module
