''' <summary>
''' Declares the fixed-length records of three files: a detailed-room file, a room index file and an
''' attribute table file. Each record has a setDataForFilePut that passes its fixed-width strings
''' with their declared widths to AppUtilForDotNet.setDataWithSpace before writing. APPATR names the
''' RecATR codes that mark where a hood group starts and ends in the attribute table.
''' </summary>
Module typAcv
    '詳細室情報ファイルVKT
    Public Structure VktRec
        Dim ID As Short '9:VOICE
        Dim Syubetu As Short '1:詳細室 9:PE 10:PS 11:HEX 3:空調機 4:換気機
        <VBFixedString(10)> Dim Kigou As String '記号
        <VBFixedString(20)> Dim Meisyou As String '名称
        Dim Fuuryou As Integer '風量（空調機，換気機は，m3/h単位)
        Dim RoomNum As Short '詳細室数
        Dim RecNo As Short '指定レコード数
        'iniファイル書込用の設定（文字列に所定のスペースを追加）
        Public Sub setDataForFilePut()

            ' Widths 10 and 20 must stay equal to the VBFixedString sizes of Kigou and Meisyou.
            AppUtilForDotNet.setDataWithSpace(Kigou, 10)
            AppUtilForDotNet.setDataWithSpace(Meisyou, 20)

        End Sub
    End Structure

    '室情報インデックスファイルVKS
    Public Structure RoomIndexRec
        Dim Cond As Short '登録状況
        Dim EXID As Short 'ID データのテーブル属性を保持
        Dim SAID As Short 'dh8 この室の所属する系統番号
        <VBFixedString(2)> Dim Kai As String '階
        <VBFixedString(6)> Dim Kigou As String '室記号
        Dim RecNo As Short 'dh8
        'iniファイル書込用の設定（文字列に所定のスペースを追加）
        Public Sub setDataForFilePut()
            ' Kai and Kigou are prepared with widths 2 and 6, matching their declarations.
            AppUtilForDotNet.setDataWithSpace(Kai, 2)
            AppUtilForDotNet.setDataWithSpace(Kigou, 6)
        End Sub
    End Structure

    'VclRec.RecATR: 3 フードの始め（小計行）, 2 フードの終わり（フード行）
    Public Enum APPATR
        HOOD_STR = 3
        HOOD_END = 2
    End Enum
    '属性テーブルファイルVCL
    Public Structure VclRec
        Dim ID As Short
        Dim RecATR As Short
        <VBFixedString(14)> Dim DAT1 As String
        Dim DAT2 As Integer
        Dim DAT3 As Integer
        Dim DAT4 As Integer
        Dim DAT5 As Single
        Dim DAT6 As Single
        Dim DAT7 As Single
        Dim DAT8 As Single
        Dim DAT9 As Single
        Dim DAT10 As Single
        Dim DAT11 As Integer
        Dim DAT12 As Integer
        <VBFixedString(2)> Dim Reserve As String
        'iniファイル書込用の設定（文字列に所定のスペースを追加）
        Public Sub setDataForFilePut()
            ' Reserve is prepared as well, so every fixed-length string in the record goes through
            ' the same width handling before writing.
            AppUtilForDotNet.setDataWithSpace(DAT1, 14)
            AppUtilForDotNet.setDataWithSpace(Reserve, 2)
        End Sub
    End Structure

End Module
