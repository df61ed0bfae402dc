''' <summary>
''' Holds the Return key code, 13, as a Short constant.
''' </summary>
Module CmnConst
    Public Const vbKeyReturn As Short = 13 'Keys.Return
End Module
