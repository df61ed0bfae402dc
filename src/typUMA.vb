''' <summary>
''' Record with a Short, three fixed strings of 2, 6 and 20 characters, and scalar fields.
''' setDataForFilePut passes each fixed string to setDataWithSpace at its declared width.
''' </summary>
Module typUMA

    Public Structure RMTEMP
        Public RMF As Short
        <VBFixedString(2)> Public RMS As String
        <VBFixedString(6)> Public RMM As String
        <VBFixedString(20)> Public rm As String
        Dim RMA As Single
        Dim RMCH As Single
        Dim MechNo As Short     '機械NO
        Dim recalc As Short

        Public Sub setDataForFilePut()
            Call setDataWithSpace(RMS, 2)
            Call setDataWithSpace(RMM, 6)
            Call setDataWithSpace(rm, 20)
        End Sub
    End Structure

End Module
