' Rounding helpers that convert the value to Decimal before scaling. R and ir are scale factors,
' not digit counts: 1 rounds to whole numbers, 10 to one decimal and 100 to two. AROUND and DROUND
' first cut the value to steps of R*1000, adding 0.1 so that a value within 0.1 step below a
' boundary counts as that boundary, and then round half up at R. AROUND2 rounds in a single step,
' and DRoundUp rounds the magnitude up.
Option Strict Off
Option Explicit On

Module Round
	'**********************************************************************
	'機能　　

	'       指定した桁で四捨五入(単精度用)
	'パラメータ
	'       X!(I):四捨五入する数値
	'       R!(I):切捨する桁(正なら位より下を','なら位を切り捨てる）
	'戻り値


	'***********************************************************************
	
	Public Function AROUND(ByRef X As Single, Optional ByRef R As Single = 1) As Single
        '----- 変数定義
        Dim DMAX As Decimal
        Dim DMIN As Decimal
        Dim DX As Decimal
        Dim IR As Decimal
        '
        AROUND = 0 'コンパイラ上の警告回避のため追加

        ' An R of 0 or less returns 0 whatever X is.
        If R > 0 Then
            DMAX = CType(R, Decimal)
            DMIN = CType(R * 1000, Decimal)
            DX = CType(X, Decimal)

            ' Trace for X=2.345 and R=100: 234500 + 0.1 truncates to 234500, giving back 2.345;
            ' then 234.5 + 0.5 = 235, so the result is 2.35.
            IR = DX * DMIN + 0.1
            DX = Int(IR) / DMIN
            IR = DX * DMAX + 0.5
            ' Int floors, so halves round toward positive infinity: X=-2.5 with R=1 gives -2.
            DX = Int(IR) / DMAX
            AROUND = DX
        End If
    End Function
    '----------------------------------------------------
    '機能　：指定した桁で四捨五入(倍精度用)
    'パラメータ
    '       X ：四捨五入する数値
    '       R ：切捨する桁(正なら位より下を,負なら位を切り捨てる）
    '戻り値
    '功績　：
    '----------------------------------------------------
    '
    Public Function DROUND(ByRef X As Double, Optional ByRef R As Double = 1) As Double

        '宣言
        Dim DMAX As Decimal
        Dim DMIN As Decimal
        Dim DX As Decimal
        Dim IR As Decimal

        DROUND = 0 'コンパイラ上の警告回避のため追加


        '処理
        If R > 0 Then
            '入出力を十進データ変換
            DMAX = CType(R, Decimal)
            DMIN = CType(R * 1000, Decimal)
            DX = CType(X, Decimal)
            '計算１
            IR = DX * DMIN + 0.1
            ' The same two steps in Double: X=1.005 and R=100 give 100500.1, then 100500 and
            ' 1.005; then 100.5 + 0.5 = 101, giving 1.01.
            DX = Int(IR) / DMIN
            '計算２
            IR = DX * DMAX + 0.5
            DX = Int(IR) / DMAX
            DROUND = DX
        End If

    End Function
    '-------------------------------------------------------------------------------
    '関数名　　AROUND2
    '機能　　　四捨五入単精度版
    '戻り値　　単精度の値
    '機能説明　
    '備考　    戻り値、引数は全て単精度です
    '-------------------------------------------------------------------------------
    Public Function AROUND2(ByRef argV As Single, ByRef R As Single) As Single
        Dim wTemp As Decimal
        Dim wRound As Decimal

        AROUND2 = 0
        If R > 0 Then
            wTemp = CType(argV, Decimal)
            ' A single step without the 0.1 guard: argV=1.25 and R=10 give 12.5 + 0.5 = 13, so
            ' 1.3.
            wRound = wTemp * R + 0.5F
            wTemp = Int(wRound) / R
            AROUND2 = CSng(wTemp)
        End If
    End Function

    '-------------------------------------------------------------------------------
    '関数名　　DRoundUp
    '機能　　　下２桁を四捨五入（ただし、絶対値をみる<=絶対値は切り上げる）
    '戻り値　　四捨五入した値
    '機能説明　
    Public Function DRoundUp(ByRef dx As Double, ByRef ir As Integer) As Double
        ' Int of the negated product equals minus the ceiling, so the magnitude is rounded up at
        ' scale ir and then the sign is restored. dx=1.231 and ir=100 give Int(-123.1) = -124, so
        ' 1.24; dx=-1.231 gives -1.24, and dx=0 gives 0.
        DRoundUp = (-Math.Sign(CDec(dx))) * Int((-CDec(ir)) * Math.Abs(CDec(dx))) / (ir)
    End Function

End Module
