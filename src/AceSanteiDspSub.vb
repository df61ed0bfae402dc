Option Strict Off
Option Explicit On

Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports System.Reflection
Imports ESCL.ClsApi

Partial Module AceSanteiDspSub

    '印刷のための検査結果表示フォーム名
    Public GBLPrintingFormName As String

End Module
