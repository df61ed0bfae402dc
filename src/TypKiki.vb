''' <summary>
''' Fixed-width record whose 40-character name setDataForFilePut passes to setDataWithSpace at that
''' width.
''' </summary>
Module TypKiki

    Public Structure KikiRec
        Dim flag As Short
        Dim Syukei As Integer
        <VBFixedString(40)> Public Meisyo As String

        Public Sub setDataForFilePut()
            Call setDataWithSpace(Meisyo, 40)
        End Sub

    End Structure
End Module
