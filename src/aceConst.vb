Module aceConst
    'VrmRec.Syubetu: 1 給排気とも, 2 給気のみ, 3 排気のみ
    Public Const SYUBETU_SA_AND_EX As Short = 1
    Public Const SYUBETU_SA As Short = 2
    Public Const SYUBETU_EX As Short = 3
End Module
