''' <summary>
''' Holds shared drawing state: the main window's drawing origin, its X/Y scale factors, and unit
''' vector lengths within the print area in cm, pixels and the chosen scale.
''' </summary>
Module gblSenzu

    ''' <summary>
    ''' No field here has an initializer, so each reads as zero until other code assigns it.
    ''' </summary>
    Public GBL_XW1 As Single
    Public GBL_YW1 As Single
    Public HCtop As Integer              'メインウィンドウの描画開始座標 
    Public HCleft As Integer
    Public HCscaleX As Double
    Public HCscaleY As Double
    Public GBL_VectSizeX As Single       '印刷範囲内の単位ベクトル長(単位長：cm)〔縦横〕 
    Public GBL_VectSizeY As Single
    Public GBL_VectPixeldX As Single     '印刷範囲内の単位ベクトル長(単位長：ピクセル)〔縦横〕 
    Public GBL_VectPixeldY As Single
    Public GBL_VectScaledX As Single     '印刷範囲内の単位ベクトル長(縮尺は指定単位)〔縦横〕 
    Public GBL_VectScaledY As Single

End Module
