''' <summary>
''' Defines the fixed-length record of the double-coil air-conditioning system file, along with its
''' identifying constants. DCUInformRec holds a Short followed by three nested sub-records,
''' DCUInformRec1, DCUInformRec2 and DCUInformRec3. Each length constant equals the byte sum of its
''' fields, so the top-level 424 is 2 + 48 + 130 + 244. Only DCUInformRec3 holds arrays, so it alone
''' needs Initialize before use and its own Clone, and DCUInformRec forwards both calls to it.
''' </summary>
Module TypAcdcu
    '**************************************************************************
    '***   ダブルコイル空調システムファイルレイアウト
    '**************************************************************************
    Public Const SYSNAME_DCU As String = "ダブルコイル空調システム"
    Public Const SYUKEI_DCU As Integer = 50101 'システムコード
    Public Const ITYPE_DCU As Short = 7     'システムタイプ
    Public Const CHAINFLAG_DCU As Short = 105  '連鎖ファイル名(COBAS-DⅡ)

#Region "ダブルコイル空調システムファイルのデータレイアウト定義"
    Public Const DCUInformRecLength As Integer = 424   'レコード長（空調システムファイル）
    Public Structure DCUInformRec             '構造体（空調システムファイル）
        Dim DiscrimNo As Short
        Dim Ventirate As DCUInformRec1
        Dim Capacity As DCUInformRec2
        Dim AirPicture As DCUInformRec3
        Public Sub Initialize()
            AirPicture.Initialize()
        End Sub
        ''' <summary>
        ''' Ventirate and Capacity contain only numeric fields, so plain assignment copies them.
        ''' AirPicture goes through its own Clone so the copy gets separate arrays.
        ''' </summary>
        Public Function Clone() As DCUInformRec
            Clone = New DCUInformRec()
            Clone.Initialize()
            Clone.DiscrimNo = Me.DiscrimNo
            Clone.Ventirate = Me.Ventirate
            Clone.Capacity = Me.Capacity
            Clone.AirPicture = Me.AirPicture.Clone()
        End Function
    End Structure
    Public Structure DCUInformRec1      '構造体（運転時間タグ）
        Dim dtc As Single
        Dim dth As Single
        Dim Qs As Integer
        Dim Qstent As Integer
        Dim OAtot As Integer
        Dim QRAtot As Integer
        Dim Kashitsu As Short
        Dim Kashikou As Single
        Dim Hour As Short
        Dim KaisuSeigen As Short
        Dim t4c As Single
        Dim rh4c As Single
        Dim GaikiSeigyoCO2 As Short
        Dim QoMINQo As Single

    End Structure
    ''' <summary>
    ''' Ten 4-byte Single/Integer fields (40) plus four 2-byte Shorts (8) give 48. Adding, removing
    ''' or retyping a field in DCUInformRec1 means changing this value and DCUInformRecLength.
    ''' </summary>
    Public Const DCUInformRec1Length As Integer = 48    'レコード長
    Public Structure DCUInformRec2       '構造体（蒸気ヒータタグ）
        Dim KeisanKubun As Short
        Dim Ccr As Single
        Dim Chr As Single
        Dim Cco As Single
        Dim Cho As Single
        Dim Hcr As Integer
        Dim cK4r As Single
        Dim Hhr As Integer
        Dim hK4r As Single
        Dim Hco As Integer
        Dim cK4o As Single
        Dim Hho As Integer
        Dim hK4o As Single
        Dim tcwr As Single
        Dim twwr As Single
        Dim dtwcr As Single
        Dim dtwhr As Single
        Dim Waterr As Single
        Dim tcwo As Single
        Dim two As Single
        Dim dtwco As Single
        Dim dtwho As Single
        Dim Watero As Single
        Dim tcDBr As Single
        Dim tcWBr As Single
        Dim thDBr As Single
        Dim thWBr As Single
        Dim tcDBo As Single
        Dim tcWBo As Single
        Dim thDBo As Single
        Dim thWBo As Single
        Dim Gs As Single
        Dim GT As Single
    End Structure
    ''' <summary>
    ''' One Short (2) plus thirty-two 4-byte fields (128) give 130.
    ''' </summary>
    Public Const DCUInformRec2Length As Integer = 130   'レコード長
    Public Structure DCUInformRec3      '構造体（空調時の状態値）
        <VBFixedArray(9)>
        Dim Airc() As typAcu.AirState
        <VBFixedArray(9)>
        Dim Airh() As typAcu.AirState
        Dim Cdt As Single
        ''' <summary>
        ''' Allocates both arrays with indices 0 to 9 to match VBFixedArray(9). Until this runs they
        ''' are Nothing, so indexing them or calling Clone on the record fails.
        ''' </summary>
        Public Sub Initialize()
            ReDim Airc(9)
            ReDim Airh(9)
        End Sub

        ''' <summary>
        ''' Builds fresh arrays and copies the twenty entries one by one, because assigning the
        ''' structure would leave the copy sharing the source's arrays.
        ''' </summary>
        Public Function Clone() As DCUInformRec3
            Clone = New DCUInformRec3()
            Clone.Initialize()
            For j As Short = 0 To 9
                Clone.Airc(j) = Me.Airc(j)
            Next
            For j As Short = 0 To 9
                Clone.Airh(j) = Me.Airh(j)
            Next
            Clone.Cdt = Me.Cdt
        End Function
    End Structure
    ''' <summary>
    ''' Made up of the twenty AirState entries (ten in Airc, ten in Airh) plus the 4-byte Cdt.
    ''' </summary>
    Public Const DCUInformRec3Length As Integer = 244    'レコード長
#End Region

    Public gblIsDCU As Boolean
End Module
