Module typAcaerr
    'frmMSelRoom.itype: 1 ファンコイル, 2 ユニット形, 6 ターミナル形 (also the kind in DiscrimNo \ 1000: ユニット形 = 2)
    Public Const TYPE_FCU As Short = 1
    Public Const TYPE_ACU_FuseiryoOff As Short = 2
    Public Const TYPE_ACU_SAF_OAF As Short = 6
End Module
