''' <summary>
''' Holds one FCU condition record: record and room numbers, two four-entry Integer arrays, a block
''' of Integer totals, the 10-character Kataban and several Single values. The arrays must be
''' allocated by Initialize before use. setDataForFilePut prepares Kataban before the record is
''' written, and Clone produces a copy with its own arrays.
''' </summary>
Module typAcf
    Public Structure FCUConditionRec
        Dim DiscrimNo As Short
        Dim RoomRecNo As Short
        Dim houi As Short
        Dim KeisanKubun As Integer
        <VBFixedArray(3)>
        Dim cSH() As Integer
        <VBFixedArray(3)>
        Dim CTH() As Integer
        Dim maxcSH As Integer
        Dim maxcTH As Integer
        Dim HTH As Integer
        Dim qfcSH As Integer
        Dim qfcTH As Integer
        Dim qfhTH As Integer
        Dim qfcSHN As Integer
        Dim qfcTHN As Integer
        Dim qfhTHN As Integer
        Dim n As Short
        Dim Kata As Short
        Dim ChyouseiNo As Short
        Dim WaterCal As Short
        <VBFixedString(10)>
        Dim Kataban As String
        Dim Suiryou As Single
        Dim Sonshitsu As Single
        Dim fanspeed As Short
        Dim tcw As Single
        Dim tww As Single
        Dim k4 As Single
        Dim k5 As Single

        Dim CapaCSH As Integer
        Dim CapaCTH As Integer
        Dim CapaHTH As Integer

        ''' <summary>
        ''' Width 10 must match the VBFixedString(10) on Kataban.
        ''' </summary>
        Public Sub setDataForFilePut()
            setDataWithSpace(Kataban, 10)

        End Sub
        Public Sub Initialize()
            ' 4 - 1 gives an upper bound of 3, that is four entries, matching VBFixedArray(3) and
            ' the 0 to 3 loops in Clone.
            ReDim cSH(4 - 1)
            ReDim CTH(4 - 1)
        End Sub
        ''' <summary>
        ''' Copies field by field rather than assigning the whole structure. Any field added to
        ''' FCUConditionRec must also be added here, or the clone will hold that field's default
        ''' value.
        ''' </summary>
        Public Function Clone() As FCUConditionRec
            Clone = New FCUConditionRec()
            Clone.Initialize()
            Clone.DiscrimNo = Me.DiscrimNo
            Clone.RoomRecNo = Me.RoomRecNo
            Clone.houi = Me.houi
            Clone.KeisanKubun = Me.KeisanKubun
            For j As Short = 0 To 3
                Clone.cSH(j) = Me.cSH(j)
            Next
            For j As Short = 0 To 3
                Clone.CTH(j) = Me.CTH(j)
            Next
            Clone.maxcSH = Me.maxcSH
            Clone.maxcTH = Me.maxcTH
            Clone.HTH = Me.HTH
            Clone.qfcSH = Me.qfcSH
            Clone.qfcTH = Me.qfcTH
            Clone.qfhTH = Me.qfhTH
            Clone.qfcSHN = Me.qfcSHN
            Clone.qfcTHN = Me.qfcTHN
            Clone.qfhTHN = Me.qfhTHN
            Clone.n = Me.n
            Clone.Kata = Me.Kata
            Clone.ChyouseiNo = Me.ChyouseiNo
            Clone.WaterCal = Me.WaterCal
            Clone.Kataban = Me.Kataban
            Clone.Suiryou = Me.Suiryou
            Clone.Sonshitsu = Me.Sonshitsu
            Clone.fanspeed = Me.fanspeed
            Clone.tcw = Me.tcw
            Clone.tww = Me.tww
            Clone.k4 = Me.k4
            Clone.k5 = Me.k5
            Clone.CapaCSH = Me.CapaCSH
            Clone.CapaCTH = Me.CapaCTH
            Clone.CapaHTH = Me.CapaHTH
        End Function
    End Structure


End Module
