''' <summary>
''' Shared constants: upper limits for rooms, places, areas and other counts, plus the back colour
''' given to locked cells of the grid control.
''' </summary>
Module ConstMECH
    Public Const ROOM_NUM_MAX As Short = 1000
    Public Const RMS_NUM_MAX As Short = 16
    Public Const POUT_KEITO_MAX As Short = 150

    Public Const DEGMAX As Short = 30
    Public Const MAXPLACE As Short = 100
    Public Const STDPLACE As Short = 80
    Public Const MAXAREA As Short = 16
    Public Const STDAREA As Short = 6

    Public Const MAXCHICYU As Short = 22
    Public Const MAXSG As Short = 200
    Public Const MAXMaterial As Short = 150

    'spdControlのBackColor
    Public Const SPD_LOCK_BACKCOLOR As Integer = 8454143 'ロックセルの色 &H80FFFF

End Module
