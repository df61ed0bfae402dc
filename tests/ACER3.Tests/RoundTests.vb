''' <summary>
''' Checks that DROUND rounds 2.345 half up to 2.35 at scale 100, and that AROUND rounds -2.345
''' toward zero.
''' </summary>
Public Class RoundTests

    <Fact>
    Public Sub DROUND_RoundsHalfUpAtTheScaleFactor()
        Assert.Equal(2.35, Round.DROUND(2.345, 100))
        Assert.Equal(0.0, Round.DROUND(2.345, 0))
    End Sub

    <Fact>
    Public Sub AROUND_NegativeHalvesRoundTowardZero()
        Assert.Equal(-2.34F, Round.AROUND(-2.345F, 100.0F))
    End Sub

End Class
