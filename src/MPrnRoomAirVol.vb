''' <summary>
''' Helpers for report printing: one draws a horizontal rule under a numbered report field, placed
''' from the position the report engine gives for that field. The other picks which of four values
''' at one cell of a three-dimensional total array is largest.
''' </summary>
Module MPrnRoomAirVol

    Public Function gDrawUnderLine(ByRef jmax As Short, ByRef fieldname As String) As Object
        Dim i As Integer

        Dim LPos(3) As Integer
        Dim buf(4) As Integer
        Dim lwork As String

        GBLDebugTrace.ZZEnt("gDrawUnderLine")
        ' Field names are numbered by suffix, so field NAME with jmax 3 is looked up as NAME-3;
        ' jmax 0 draws nothing and returns 0.
        lwork = fieldname & "-" & CStr(jmax)

        If jmax = 0 Then
            gDrawUnderLine = 0
            GBLDebugTrace.ZZExit("gDrawUnderLine")
            Exit Function
        End If
        i = GBLCoRep.ISEC_CoGetFieldInfo(3, lwork, LPos, WorkBuffer(0))
        If i <> 0 Then GoTo gDrawUnderLine_ERR
        ' Both ends share the second coordinate LPos(3), so the line is horizontal, running from
        ' 100 past LPos(0) to LPos(2).
        buf(0) = LPos(0) + 100
        buf(1) = LPos(3)
        buf(2) = LPos(2)
        buf(3) = buf(1)
        i = GBLCoRep.ISEC_CoSetLine(0, 10, WorkBuffer(0))
        If i <> 0 Then GoTo gDrawUnderLine_ERR
        i = GBLCoRep.ISEC_CoPrintLine(buf(0), buf(1), buf(2), buf(3), WorkBuffer(0))
        If i <> 0 Then GoTo gDrawUnderLine_ERR

        gDrawUnderLine = 0
        GBLDebugTrace.ZZExit("gDrawUnderLine")
        Exit Function
gDrawUnderLine_ERR:
        gDrawUnderLine = i
        GBLDebugTrace.ZZExit("gDrawUnderLine")
        Exit Function
    End Function

    Public Function gGetHourFromTotalC(ByRef PVTTOTALC(,,) As Double, ByVal i As Short, ByVal j As Short) As Short
        Dim hour As Short
        Dim k As Short
        Dim MaxV As Double

        GBLDebugTrace.ZZEnt("gGetHourFromTotalC")
        ' Strict less-than keeps the earliest index on ties: values 5, 9, 9, 3 give 2.
        hour = 1
        MaxV = PVTTOTALC(i, j, 1)
        For k = 2 To 4
            If MaxV < PVTTOTALC(i, j, k) Then
                MaxV = PVTTOTALC(i, j, k)
                hour = k
            End If
        Next
        gGetHourFromTotalC = hour

        GBLDebugTrace.ZZExit("gGetHourFromTotalC")
    End Function
End Module
