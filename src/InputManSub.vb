Option Strict Off
Option Explicit On

Imports System.Windows.Forms
Imports VB = Microsoft.VisualBasic

''' <summary>
''' Text box helpers for numeric input, driven by the digit counts and limits held in each box's
''' Tag.
''' </summary>
Module InputManSub

    ''=========================================================
    ''　機能　：　数値入力置換処理
    ''　返値　：　0=範囲外でない
    ''　　　　：　1=下限未満
    ''　　　　：　2=上限超え
    ''　備考　：　値のみ置換える
    ''　　　　  textbox.Tagへ（下限、上限、整数部長、小数点編地）タブを格納している
    ''=========================================================
    Public Function TextBoxNumInvalidRange(ByRef textboxObj As Object) As Short

        Dim i As Short
        Dim min, max, tmpNum As Double
        Dim MOJILEN, KEISU As Short
        Dim Insert, tmp As String
        Dim RtnCode As Short

        RtnCode = 0

        ' Tag fields by position: 1 integer digits, 2 decimal digits, 3 lower limit, 4 upper
        ' limit.
        Insert = textboxObj.Tag
        i = 3
        min = MidDelim(Insert, i) '下限値
        i = 4
        max = MidDelim(Insert, i) '上限値

        tmp = ChgVal(textboxObj.text)
        tmpNum = tmp

        i = 1
        MOJILEN = MidDelim(Insert, i) '整数長
        i = 2
        KEISU = MidDelim(Insert, i) '小数長

        ' The value is reformatted before the range test, so limits compare against the formatted
        ' value; width is MOJILEN + KEISU + 1, e.g. 3 + 2 + 1 = 6.
        tmp = strform(tmpNum, MOJILEN + KEISU + 1, KEISU)
        tmpNum = tmp
        '下限チェック
        If tmpNum < min Then
            tmpNum = min
            RtnCode = 1
        End If

        '上限チェック
        If tmpNum > max Then
            tmpNum = max
            RtnCode = 2
        End If

        ' The final format uses the same width as the format above.
        textboxObj.text = strform(tmpNum, MOJILEN + KEISU + 1, KEISU)

        TextBoxNumInvalidRange = RtnCode
    End Function

    '     数値入力 数値変換関数
    '         機能：   kW -> W
    '
    '         引数：   num            -   kW
    '
    '             戻り値：              W
    '
    Public Function kW_to_W(ByRef Num As Double) As Double

        kW_to_W = Num * 1000

    End Function

    '     数値入力 数値変換関数
    '         機能：   W -> kW
    '
    '         引数：   num            -   W
    '
    '             戻り値：              kW
    '
    Public Function W_to_kW(ByRef Num As Double) As Double

        W_to_kW = Num / 1000

    End Function
End Module
