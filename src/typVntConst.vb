Module typVntConst
    'VrmRec.Syubetu: 1 給排気とも, 2 給気のみ, 3 排気のみ
    Public Const VUNYU_MC As Short = 1
    Public Const VUNYU_MA As Short = 2
    Public Const VUNYU_MC2 As Short = 3
End Module
