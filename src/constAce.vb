Module constAce

    Public Const CST_KIND_of_SOLDEVO As Short = 2
    Public Const CstSectionName As String = "W12910"  'ﾚｼﾞｽﾄﾘｾｸｼｮﾝ名
    ''' <summary>
    ''' Unlike A4_FormLong this is not Const, so it can be set at run time.
    ''' </summary>
    Public A4_FormShort As Short
    Public Const A4_FormLong As Short = 276
    ''データ数が1000を超える対応
    Public Const MRoomMax As Short = 1000
    Public Const KankiRoomMax As Short = 200
    ''' <summary>
    ''' 1200 equals MRoomMax 1000 plus KankiRoomMax 200.
    ''' </summary>
    Public Const RoomMax As Short = 1200
    Public Const KeitouMax As Short = 750
    Public Const KeisanRecMax As Short = 130
    Public Const ACKeitouMax As Short = 150
    Public Const SelRoomMax As Short = 1000
    Public Const MUSEL As Short = 50
    Public Const HOUI_GU As Short = 50
    Public Const MTRMAX As Short = 6

    Public Const CST_USER_PATH_SOLDEVO As String = "\APACR03\"
    Public Const CST_USER_PATH_ACE As String = "\APACR03\ACE\"

End Module
