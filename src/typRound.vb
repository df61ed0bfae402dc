Option Strict Off
Option Explicit On


''' <summary>
''' RoundManage holds three Short conditions with Initialize, Clone and a fixed size, and
''' GBL_RoundMan keeps four of them globally.
''' </summary>
Module typRound

    Structure RoundManage
        <VBFixedArray(2)> Dim RCond() As Short 'RCond(0 To 2)
        Public Sub Initialize()
            ReDim RCond(2)
        End Sub
        Public Function Clone() As RoundManage
            Dim res As RoundManage
            res = New RoundManage
            res.Initialize()
            Dim i As Short
            For i = 0 To 2
                res.RCond(i) = RCond(i)
            Next i
            Return res
        End Function
        Public Function getLen() As Short
            ' The value 6 equals three Shorts of 2 bytes each.
            Return 6
        End Function
    End Structure
    Public GBL_RoundMan(3) As RoundManage


End Module
