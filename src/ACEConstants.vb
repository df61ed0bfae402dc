Module ACEConstants
    'VrmRec.Syubetu (K10): cPMPS 1 給排気とも, cSPS 2 給気のみ, cAMPS 3 排気のみ.
    'cSMPS prints the supply system of a type 1 room, as K05 and K08 print both systems for it.
    Public Const cPMPS As Short = 1
    Public Const cSPS As Short = 2
    Public Const cAMPS As Short = 3
    Public Const cSMPS As Short = 1

    'K10: column of PVTFieldKeisan(,) / PVTFieldBikou(,) (KEISANn and BIKOUn of one generator row)
    Public Const cKEISAN1 As Integer = 0
    Public Const cKEISAN2 As Integer = 1
    Public Const cKEISAN3 As Integer = 2
    Public Const cKEISAN4 As Integer = 3
    Public Const cKEISAN5 As Integer = 4
    Public Const cKEISAN6 As Integer = 5
    Public Const cKEISAN7 As Integer = 6
    Public Const cKEISAN8 As Integer = 7
    Public Const cBIKOU1 As Integer = 0
    Public Const cBIKOU2 As Integer = 1
    Public Const cBIKOU3 As Integer = 2
    Public Const cBIKOU4 As Integer = 3
    Public Const cBIKOU5 As Integer = 4
    Public Const cBIKOU6 As Integer = 5
End Module
