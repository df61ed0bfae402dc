''' <summary>
''' Declares a record structure of fixed-length string and numeric fields, with a method that passes
''' each fixed-length string and its declared length to setDataWithSpace.
''' </summary>
Module typAcv1

    Public Structure kankiDspRoom
        ''' <summary>
        ''' Dim inside a Structure declares a Public field, so Cond is as accessible as the others.
        ''' </summary>
        Dim Cond As Short
        <VBFixedString(6)> Public KIGO As String
        <VBFixedString(20)> Public MEI As String
        <VBFixedString(2)> Public Kai As String
        Public a As Single
        Public h As Single
        Public v As Single
        Public syu As Short
        Public KEISAN As Short
        <VBFixedString(10)> Public EXKIGO As String
        Public ex As Integer
        <VBFixedString(10)> Public SAKIGO As String
        Public SA As Integer

        ''' <summary>
        ''' Only the five fixed-length strings are padded. Cond and the numeric fields need no
        ''' padding.
        ''' </summary>
        Public Sub setDataForFilePut()
            ' Each length passed here must equal that field's VBFixedString size, for example 6
            ' for KIGO and 20 for MEI.
            Call setDataWithSpace(KIGO, 6)
            Call setDataWithSpace(MEI, 20)
            Call setDataWithSpace(Kai, 2)

            Call setDataWithSpace(EXKIGO, 10)
            Call setDataWithSpace(SAKIGO, 10)
        End Sub

    End Structure
End Module
