''' <summary>
''' Defines the fixed-length record layout for air-conditioning unit data: ACUInformRec holds an ID,
''' a kind and the sub-records ACUInformRec1 to ACUInformRec4. ACUInformRec4 carries two ten-entry
''' arrays of AirState points. The length constants equal the summed byte sizes of these fields.
''' Initialize must allocate the AirState arrays before they are indexed or cloned. Clone then makes
''' a copy that shares no array with its source, and setDataForFilePut on the outer record forwards
''' to the Machine part, the only sub-record with strings.
''' </summary>
Module typAcu

    '空調機情報レコード長
    Public Const ACUInformRec1Length As Integer = 46
    ''' <summary>
    ''' 82 sums ACUInformRec2: two Shorts (4), fourteen 4-byte fields (56), a Short (2), five
    ''' Singles (20).
    ''' </summary>
    Public Const ACUInformRec2Length As Integer = 82
    ''' <summary>
    ''' 76 sums ACUInformRec3: two 8-character strings (16), Short 2, three Integers 12, five
    ''' Singles 20, two Integers 8, four Singles 16, Short 2.
    ''' </summary>
    Public Const ACUInformRec3Length As Integer = 76

    '(R3.2）連続運転10月 '空気線図の汎用化
    Public Const AirStateLength As Integer = 12
    ''' <summary>
    ''' 256 is two Shorts and three Singles (16) plus two arrays of ten AirState at 12 bytes each
    ''' (240).
    ''' </summary>
    Public Const ACUInformRec4Length As Integer = 256
    ''' <summary>
    ''' Sum of the outer record: two Shorts (4) plus 46 + 82 + 76 + 256 = 464.
    ''' </summary>
    Public Const ACUInformRecLength As Integer = 464


    '空調機情報レコード構成 1234,5,6共通

    Public Structure ACUInformRec3

        <VBFixedString(8)> Dim Kataban As String '型番
        <VBFixedString(8)> Dim Kataban0 As String '変更前型番
        Dim CoilRow As Short '系統数
        Dim Q As Integer '設計入力風量
        Dim CapaC As Integer 'Coil冷却能力(W)
        Dim CapaH As Integer 'Coil加熱能力(W)
        Dim raitW As Single '比重量
        Dim revWC As Single '用水量単位能力(冷却）
        Dim revWH As Single '用水量単位能力(加熱）
        Dim revAC As Single '風量単位能力(冷却）
        Dim revAH As Single '風量単位能力(加熱）
        Dim CapaCR As Integer 'Coil冷却能力(Kcal)
        Dim CapaHR As Integer 'Coil加熱能力(Kcal)
        Dim motor As Single
        Dim Douatsu As Single '同圧係数
        Dim Water As Single '水量係数
        Dim Loss As Single '損失係数
        Dim AirFilter As Short 'dh4

        'iniファイル書込用の設定（文字列に所定のスペースを追加）
        Public Sub setDataForFilePut()

            ' The widths passed here repeat the VBFixedString sizes, so a change to one needs the
            ' same change to the other.
            AppUtilForDotNet.setDataWithSpace(Kataban, 8)
            AppUtilForDotNet.setDataWithSpace(Kataban0, 8)

        End Sub

    End Structure

    '(R3.2）連続運転10月 '空気線図の汎用化

    Public Structure ACUInformRec4

        Dim FormC As Short
        Dim Cdt As Single
        Dim Cdx As Single
        Dim CRH As Single
        Dim FormH As Short

        ''' <summary>
        ''' An upper bound of 9 gives ten elements; inside a structure the array field starts as
        ''' Nothing until Initialize runs ReDim.
        ''' </summary>
        <VBFixedArray(9)> Dim AirC() As AirState
        <VBFixedArray(9)> Dim AirH() As AirState

        Public Sub Initialize()
            ReDim AirC(9)
            ReDim AirH(9)

        End Sub

        Public Function Clone() As ACUInformRec4

            Dim AirPictureWK As ACUInformRec4

            ' The copy's arrays must be allocated before elements are assigned; the source's
            ' arrays must also be allocated or reading Me.AirC fails.
            Call AirPictureWK.Initialize()

            AirPictureWK.FormC = Me.FormC
            AirPictureWK.Cdt = Me.Cdt
            AirPictureWK.Cdx = Me.Cdx
            AirPictureWK.CRH = Me.CRH

            AirPictureWK.FormH = Me.FormH

            Dim i As Short

            For i = 0 To 9
                ' AirState is a structure, so each element assignment copies its values; assigning
                ' the array itself would leave the clone and the source sharing one array.
                AirPictureWK.AirC(i) = Me.AirC(i)
            Next

            For i = 0 To 9
                AirPictureWK.AirH(i) = Me.AirH(i)
            Next

            Return AirPictureWK

        End Function
    End Structure


    'ACUInformRec.Syurui (Syukei Mod 100): 1 暖房専用
    Public Enum Syuruis
        AHU = 1
    End Enum

    '空調機情報レコード構造    
    Public Structure ACUInformRec

        Dim DiscrimNo As Short '識別番号
        Dim Syurui As Short '空調機種類
        Dim Ventirate As ACUInformRec1
        Dim Capacity As ACUInformRec2
        Dim Machine As ACUInformRec3  'ACUInformRec3構造体を呼び出し
        Dim AirPicture As ACUInformRec4  'dh7

        '(R3.2）連続運転10月 '空気線図の汎用化
        Public Sub Initialize()

            ' Only AirPicture holds arrays, so it is the only part that needs allocating.
            AirPicture.Initialize()

        End Sub

        Public Function Clone() As ACUInformRec

            Dim AcuWK As ACUInformRec

            Call AcuWK.Initialize()

            AcuWK.DiscrimNo = Me.DiscrimNo
            AcuWK.Syurui = Me.Syurui
            ' These sub-records hold no arrays, so plain assignment copies them fully by value.
            AcuWK.Ventirate = Me.Ventirate
            AcuWK.Capacity = Me.Capacity
            AcuWK.Machine = Me.Machine
            ' The nested Clone is needed here because a plain assignment would copy only the array
            ' references.
            AcuWK.AirPicture = Me.AirPicture.Clone 'dh7

            Return AcuWK

        End Function

        Public Sub setDataForFilePut()
            Machine.setDataForFilePut()
        End Sub

    End Structure


    '空調機追加情報レコード構造
    Public Structure ACUAddRec

        Dim DiscrimNo As Short '識別番号
        <VBFixedString(8)> Dim Kataban As String '型番
        Dim Kashitsu As Short '可視判定
    End Structure


    '空調機情報レコード構成1
    Public Structure ACUInformRec1
        Dim dtc As Single '風量計算用温度差室温(偏倚負荷)
        Dim dth As Single '風量計算用温度差外気
        Dim Qs As Integer 'シーズン吹出風量
        Dim OAtot As Integer '総外気風量
        Dim OArev As Integer '最少OA%
        Dim KouritsuC As Single 'コイル効率
        Dim KouritsuH As Single 'コイル効率
        Dim Kashitsu As Short '可視判定
        Dim KashiKou As Single '可視化判定係数
        Dim hour As Short '連続運転時間
        Dim KaisuSeigen As Short '温湿度制限回数
        Dim GaikiYusen As Short '省外気優先
        Dim RHKotei As Short '加湿絶対温度差
        Dim dtc2 As Single '演算用室内冷房時温度差

    End Structure

    '空調機情報レコード構成2
    Public Structure ACUInformRec2
        Dim KeisanKubun As Short '計算区分
        Dim CoilNum As Short 'Coil仕様列数
        Dim cc As Single 'Coil定数冷却
        Dim ch As Single 'Coil定数加熱
        Dim Hc As Integer 'Coil冷却負荷
        Dim cK4 As Single 'Coil仮想管数
        Dim hh As Integer 'Coil加熱負荷
        Dim hK4 As Single 'Coil仮想管数
        Dim Seiatsu As Short '正圧％
        Dim tcw As Single '冷却コイル入口水温度
        Dim tww As Single '加熱コイル入口水温度
        Dim dtwc As Single '冷却コイル設定温度差
        Dim dtwh As Single '加熱コイル設定温度差
        Dim tcDB As Single 'コイルBrine入口温度（ドレン）dh3
        Dim tcWB As Single 'コイルBrine入口温度（乾球）dh3
        Dim thDB As Single 'コイルBrine入口温度（ドレン）dh3
        Dim thWB As Single 'コイルBrine入口温度（乾球）dh3
        Dim CHc As Integer 'Coil冷却負荷（潜熱）
        Dim CGh As Integer 'Coil冷却負荷（顕熱）
        Dim Gs As Single '空調機風量
        Dim GT As Single '全風量
        Dim Stearm As Single '蒸気圧力
    End Structure

    Public Structure AirState
        Dim t As Single '温度
        Dim h As Single 'エンタルピー(cal/g)
        Dim X As Single '絶対湿度

    End Structure

End Module
