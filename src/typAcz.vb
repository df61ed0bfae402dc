''' <summary>
''' Per-room zone record: five ZoneInfRec entries, each with two ten-Integer HUKAInfRec blocks, plus
''' a room-level block and per-zone flags. The length constants are these records' byte sizes.
''' Initialize must run before Clone or IsMPacInSantei.
''' </summary>
Module typAcz

    Public Const HUKAInfRecLength As Integer = 40

    Public Const ZoneInfRecLength As Integer = 96

    ''' <summary>
    ''' 2 (RoomRecNo) + 5 × 96 (Zone) + 40 (qT) + 10 + 2 + 10 (flag arrays and SenteiFlagGU) = 544.
    ''' The 96 is 2+2+4+4+4 plus two 40-byte blocks.
    ''' </summary>
    Public Const RoomZoneRecLength As Integer = 544

    Public Structure RoomZoneRec
        Dim RoomRecNo As Short
        <VBFixedArray(4)> Dim Zone() As ZoneInfRec
        Dim qT As HUKAInfRec

        <VBFixedArray(4)> Public SenteiFlag() As Short
        Dim SenteiFlagGU As Short

        <VBFixedArray(4)> Public KeisanKubun() As Short

        Public Sub Initialize()

            ReDim Zone(4)
            ReDim SenteiFlag(4)
            ReDim KeisanKubun(4)

        End Sub

        Public Function Clone() As RoomZoneRec
            Clone = New RoomZoneRec
            Call Clone.Initialize()
            Clone.RoomRecNo = Me.RoomRecNo
            Dim i As Short
            For i = 0 To 4
                Clone.Zone(i) = Me.Zone(i)
            Next
            Clone.qT = Me.qT
            Clone.SenteiFlagGU = Me.SenteiFlagGU

            For i = 0 To 4
                Clone.SenteiFlag(i) = Me.SenteiFlag(i)
                Clone.KeisanKubun(i) = Me.KeisanKubun(i)
            Next
        End Function


        ''' <summary>
        ''' Index 1 to 5 reads SenteiFlag(index − 1), true for any positive value; for example, 3
        ''' reads SenteiFlag(2). Index 6 or more is true only when SenteiFlagGU equals exactly 1. An
        ''' index of zero or below throws.
        ''' </summary>
        Public Function IsMPacInSantei(ByVal piIndex As Short) As Boolean
            IsMPacInSantei = False
            If piIndex < 6 Then
                IsMPacInSantei = SenteiFlag(piIndex - 1) > 0
            Else
                IsMPacInSantei = (SenteiFlagGU = 1)
            End If
        End Function

    End Structure


    Public Structure ZoneInfRec
        Dim DirectNo As Short
        Dim UseNo As Short
        Dim Area As Single
        Dim PRShare As Single
        Dim OAShare As Single
        Dim qro As HUKAInfRec
        Dim Qr As HUKAInfRec
    End Structure

    Public Structure HUKAInfRec
        Dim qcSH9 As Integer
        Dim qcSH12 As Integer
        Dim qcSH14 As Integer
        Dim qcSH16 As Integer

        Dim qcLH9 As Integer
        Dim qcLH12 As Integer
        Dim qcLH14 As Integer
        Dim qcLH16 As Integer

        Dim qhSH As Integer
        Dim qhLH As Integer
    End Structure

End Module
