' Global demand-factor tables GBL_qmOA and GBL_qmsyukei, each 5 by 6 Integers indexed from 0, plus
' group, subdivision and maximum system counts.
Option Strict Off
Option Explicit On
Module gblAcps


    '需要率 2003.11.11
    Public GBL_qmOA(4, 5) As Integer                    '夜間最大負荷    2003.11.11
    Public GBL_qmsyukei(4, 5) As Integer                '夜間最大負荷    2003.11.11
    Public GBL_MaxQr As Integer                               '群分けの数
    Public GBL_MaxQrh As Integer                              '小分けの数
    Public ACPNum As Short                                '最大系統数
End Module
