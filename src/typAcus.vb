''' <summary>
''' Fixed-layout record with an 8-character string, a Short, three Integer tables and a 34-byte
''' block, plus its byte length. VBFixedArray only declares bounds, so Initialize must allocate the
''' arrays before any element is touched.
''' </summary>
Module typAcus

    ''' <summary>
    ''' Equals the sum of the field sizes: 8 (Kataban) + 2 (StdQ) + 24 (2 by 3 Integers) + 60 (5 by
    ''' 3 Integers) + 8 (two Integers) + 34 (motor) = 136.
    ''' </summary>
    Public Const ACUSelectDataRecLength As Integer = 136

    Public Structure ACUSelectDataRec
        <VBFixedString(8)> Public Kataban As String

        Public StdQ As Short

        <VBFixedArray(1, 2)> Public CapacityC(,) As Integer
        <VBFixedArray(4, 2)> Public CapacityH(,) As Integer
        <VBFixedArray(1)> Public SteamCapacityH() As Integer

        <VBFixedArray(33)> Public motor() As Byte

        Public Sub Initialize()
            ReDim CapacityC(1, 2)
            ReDim CapacityH(4, 2)
            ReDim SteamCapacityH(1)
            ReDim motor(33)
        End Sub
        Public Sub setDataForFilePut()
            Call setDataWithSpace(Kataban, 8)
        End Sub

        ''' <summary>
        ''' Copies element by element, so the result shares no array with Me. Me must already be
        ''' initialized, or the loops read a null array.
        ''' </summary>
        Public Function Clone() As ACUSelectDataRec
            Clone = New ACUSelectDataRec
            Call Clone.Initialize()
            Clone.Kataban = Me.Kataban
            Clone.StdQ = Me.StdQ
            Dim i, j As Short
            For i = 0 To 1
                For j = 0 To 2
                    Clone.CapacityC(i, j) = Me.CapacityC(i, j)
                Next
            Next
            For i = 0 To 4
                For j = 0 To 2
                    Clone.CapacityH(i, j) = Me.CapacityH(i, j)
                Next
            Next
            For i = 0 To 1
                Clone.SteamCapacityH(i) = Me.SteamCapacityH(i)
            Next
            For i = 0 To 33
                Clone.motor(i) = Me.motor(i)
            Next
        End Function

    End Structure
End Module
