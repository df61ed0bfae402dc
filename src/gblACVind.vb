' Shared tables for the air-conditioning lists. They hold the equipment table GBL_VKT with its
' count GBL_NUMVKT and sorted index GBL_VKTINDEX, plus the sorted room index with its count
' GBL_NUMRMD. There are also the system records with their total, ventilation calculation item
' names with the last written row, and the room passed in from the ventilation editor.
Option Strict Off
Option Explicit On
Module gblACVind

    '空調項目一覧作成順　2003. 5.27
    Public GBL_KankiKeisanMei_N As Short                 '換気計算項目名書き込み最終行番号    2003.05. 27
    Public GBL_KankiKeisanMei(20) As String             '換気計算項目名    2003.05. 27

    Public GBL_NUMVKT As Short                           '総空調機器数
    Public GBL_VKT(750) As typAcv.VktRec        '空調機器テーブル
    Public GBL_VKTINDEX(750) As Short           'ソートされた空調機器テーブルのインデックス


    Public GBL_NUMRMD As Short
    Public GBL_RMDINDEX(1200) As typAcv.RoomIndexRec  'ソートされた室データテーブルのインデックス

    Public GBL_CLREC(130) As typAcv.VclRec       '系統レコードテーブル
    Public GBL_CLNUM As Short                           '系統総数

    Public GBL_EditVentRoom As typAcr.RoomConditionRec           '換気編集画面からの呼び出し時の室の情報
End Module
