' Rounds a positive count to a set number of significant digits, with a minimum step, using the
' rounding settings stored for the given kind.
Option Strict Off
Option Explicit On
Module RoundAce
    Public Function RoundExtention(ByRef X As Integer, ByRef kind As Short) As Integer

        Dim h As Double
        Dim unit As Double
        Dim n As Short
        Dim k As Double

        If X <= 0 Then
            RoundExtention = 0
            Exit Function
        End If
        ' RCond(2) picks the mode: 1 rounds half up, 2 rounds up, and any other value leaves h at
        ' 0, which truncates.
        Select Case GBL_RoundMan(kind).RCond(2)
            Case 1
                h = 0.5
            Case 2
                h = 0.9999999
        End Select
        ' n is the digit count of X; for example X=12345 with RCond(0)=2 gives unit 1000, and
        ' half-up rounding returns 12000 unless RCond(1) exceeds 1000.
        n = Int(Math.Log(X) / Math.Log(10)) + 1
        unit = 10 ^ (n - GBL_RoundMan(kind).RCond(0))
        If unit < GBL_RoundMan(kind).RCond(1) Then
            k = X / GBL_RoundMan(kind).RCond(1)
            RoundExtention = Int(k + h) * GBL_RoundMan(kind).RCond(1)
        Else
            k = X / unit
            RoundExtention = Int(k + h) * unit
        End If
    End Function
End Module
