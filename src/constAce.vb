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
    Public Const MAXKEITOU As Short = 150
    Public Const SelRoomMax As Short = 1000
    Public Const MUSEL As Short = 50
    Public Const HOUI_GU As Short = 50
    Public Const MTRMAX As Short = 6

    Public Const CST_USER_PATH_SOLDEVO As String = "\APACR03\"
    Public Const CST_USER_PATH_ACE As String = "\APACR03\ACE\"

    '系統に所属する室の設定 (frmMSelRoom)
    Public Const SenteiFlagOFF As Short = 0
    Public Const SenteiFlagON As Short = 1
    Public Const RENEW_SENTEI_OFF As Short = 0
    Public Const RENEW_SENTEI_ON As Short = 1
    'frmMSelRoom.itype: 1 ファンコイル(負荷のみ), 2 ユニット形, 3 パッケージ(系統で１台), 4 パッケージ(各室に設置), 5 マルチパッケージ, 6 ターミナル形
    Public Const PROGRID_ONLY As Short = 1
    Public Const PROGRID_RFCU As Short = 2
    Public Const PROMPPACP As Short = 4
    Public Const PROGMPACP As Short = 5

    '空調機器系統の選択 (frmMSelKeito): GBL_CHAINFLAG and Cg values; Syukei \ 10000 = 6 is the デシカント kind (SYUKEI_SDU)
    Public Const CHK_CHNO_156 As Short = 156
    Public Const CHK_CHNO_158 As Short = 158
    Public Const CHK_CHNO_159 As Short = 159
    Public Const SSS_CmbCotent_100 As Short = 100
    Public Const SSS_CmbCotent_350 As Short = 350
    Public Const CHK_APPY_CND_6 As Integer = 6

    'frmMACPSui: IDSP (2 系統, 4 BMC)
    Public Const APPID_KEITOU As Short = 2

    'frmMSDU: chart index (1 冷房時, 2 暖房時), FrmActivateFlag, normal return
    Public Const gACOOLTIME As Short = 1
    Public Const gAHEATTIME As Short = 2
    Public Const gDISABLE As Short = 0
    Public Const gENABLE As Short = 1
    Public Const gNORMAL As Short = 0

    'frmMACU: rounding unit of Round.AROUND (one decimal)
    Public Const TEN As Single = 10

    'ACUPrnSub status: a negative one ends the print run, a positive one skips the system (like 99, empty file)
    Public Const ACE_CFILOPEN As Short = -1
    Public Const ACE_FILEREADERR As Short = -2
    Public Const ACE_CNOTFIND As Short = 1

    'frmMACU.WriteHEYA: .ROM record length (typAcr.RoomConditionRec), no name suffix, FileOpenMan mode
    Public Const FL_BYTES_HEYA As Integer = typAcr.RoomConditionRecLength
    Public Const FSEX_RAND As String = ""
    Public Const FMOD_RAND_RW As String = "RAND_RW"

    'frmMACPMGU.DelACP: bound of its ACPMInformRec work array, as ACPMDATA(6); only element 0 is used
    Public Const UnitNum As Short = 6

End Module
