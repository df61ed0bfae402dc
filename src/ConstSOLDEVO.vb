''' <summary>
''' Holds the edition label in two forms and the version strings for the machine, AC equipment,
''' duct, pipe and CAPS data files. Most version strings are four characters: a digit, a point, a
''' digit and a trailing space. Keep that padding when adding a version, because string equality
''' includes the space.
''' </summary>
Module ConstSOLDEVO
    Public Const CST_VER_WAREKI As String = "令和３年版"
    ''' <summary>
    ''' Abbreviated form of the edition label above, written mostly in half-width characters.
    ''' </summary>
    Public Const CST_VER_WAREKI_r As String = "R03年版"

    '機械ファイルのバージョン
    Public Const CST_MECHDATA_VER2 As String = "2.0 "
    Public Const CST_MECHDATA_VER21 As String = "2.1 "
    ''' <summary>
    ''' Already four characters long, so it carries no padding space.
    ''' </summary>
    Public Const CST_MECHDATA_VER211 As String = "2.11"
    Public Const CST_MECHDATA_VER3 As String = "3.0 "
    Public Const CST_MECHDATA_VER5 As String = "5.0 "
    Public Const CST_MECHDATA_VER6 As String = "6.0 "
    Public Const CST_MECHDATA_VER7 As String = "7.0 "
    Public Const CST_MECHDATA_VER8 As String = "8.0 "
    Public Const CST_MECHDATA_VER9 As String = "9.0 "
    ''' <summary>
    ''' Five characters long: the two-digit major number plus the same trailing space, one character
    ''' more than the single-digit versions.
    ''' </summary>
    Public Const CST_MECHDATA_VER10 As String = "10.0 "
    Public Const CST_MECHDATA_VER11 As String = "11.0 "


    'AC機器データファイルのバージョン
    Public Const CST_ACEDATA_VER1 As String = "1.0 "
    Public Const CST_ACEDATA_VER2 As String = "2.0 "
    Public Const CST_ACEDATA_VER3 As String = "3.0 "
    Public Const CST_ACEDATA_VER4 As String = "4.0 "    'フロアータイプ追加
    Public Const CST_ACEDATA_VER5 As String = "5.0 "    '吊り天井対応
    Public Const CST_ACEDATA_VER6 As String = "6.0 "    'ユーザー機器追加
    Public Const CST_ACEDATA_VER7 As String = "7.0 "    'キャスカ盛込
    Public Const CST_ACEDATA_VER8 As String = "8.0 "    '涼房３号機対応のた
    Public Const CST_ACEDATA_VER9 As String = "9.0 "    'rev.031023高速印刷〜ACMASTER.ACEの互換があるバージョン
    ''' <summary>
    ''' Same five-character form as the version 10 and 11 constants of the other file kinds.
    ''' </summary>
    Public Const CST_ACEDATA_VER11 As String = "11.0 "    'rev.0403〜ACMASTER.ACEの互換があるバージョン

    'ダクトファイルのバージョン
    Public Const CST_DUCTDATA_VER1 As String = "1.0 "
    Public Const CST_DUCTDATA_VER2 As String = "2.0 "
    Public Const CST_DUCTDATA_VER3 As String = "3.0 "
    Public Const CST_DUCTDATA_VER4 As String = "4.0 "
    Public Const CST_DUCTDATA_VER5 As String = "5.0 "
    Public Const CST_DUCTDATA_VER6 As String = "6.0 "
    Public Const CST_DUCTDATA_VER7 As String = "7.0 "
    Public Const CST_DUCTDATA_VER11 As String = "11.0 "

    '配管ファイルのバージョン
    Public Const CST_PIPEDATA_VER1 As String = "1.0 "
    Public Const CST_PIPEDATA_VER2 As String = "2.0 "
    Public Const CST_PIPEDATA_VER3 As String = "3.0 "
    Public Const CST_PIPEDATA_VER4 As String = "4.0 "   'ver5でVRVの配管情報を追加
    Public Const CST_PIPEDATA_VER5 As String = "5.0 "   'ヘッダー部にキー項目を追加
    Public Const CST_PIPEDATA_VER6 As String = "6.0 "   'ヘッダー部にキー項目を追加
    Public Const CST_PIPEDATA_VER7 As String = "7.0 "
    Public Const CST_PIPEDATA_VER11 As String = "11.0 "

    Public Const CST_CAPSDATA_VER1 As String = "1.0 "
    Public Const CST_CAPSDATA_VER2 As String = "2.0 "
    Public Const CST_CAPSDATA_VER11 As String = "11.0 "    'rev.0403〜ACMASTER.ACEの互換があるバージョン
End Module
