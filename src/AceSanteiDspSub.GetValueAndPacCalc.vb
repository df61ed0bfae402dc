' Decides whether a value counts under given calculation codes, and picks one of three codes for a
' discriminator by scanning room records in a random-access file; the two functions share no
' state.
Option Strict Off
Option Explicit On


Partial Module AceSanteiDspSub

    ''' <summary>
    ''' Returns plVal unchanged when the code pair is accepted, else 0; the default plSyukei of -1
    ''' falls to the general rule.
    ''' </summary>
    Public Function gdGetValueByCalc(ByVal plVal As Double, ByVal piCalc As Short, ByVal piCalc2 As Short, Optional ByVal plSyukei As Integer = -1) As Double

        ' Code 20101 accepts only piCalc 3 with piCalc2 1 or 3.
        If plSyukei = 20101 Then
            If piCalc = 3 And (piCalc2 = 1 Or piCalc2 = 3) Then
                gdGetValueByCalc = plVal
            Else
                gdGetValueByCalc = 0
            End If
        ElseIf plSyukei = 30102 Or plSyukei = 30202 Then
            ' Codes 30102 and 30202 accept only piCalc 2 with piCalc2 1 or 2.
            If piCalc = 2 And (piCalc2 = 1 Or piCalc2 = 2) Then
                gdGetValueByCalc = plVal
            Else
                gdGetValueByCalc = 0
            End If
        Else
            ' piCalc2 1 accepts any piCalc; otherwise the codes must match, so (4,4) keeps the
            ' value and (4,2) gives 0.
            If piCalc2 = 1 Or piCalc = piCalc2 Then
                gdGetValueByCalc = plVal
            Else
                gdGetValueByCalc = 0
            End If
        End If

    End Function

    '機能：印字対象が出先か否かを決定する。
    Public Function giGetPacCalc(ByVal ptKeitou As typAck.KeitouInformRec) As Short
        Dim tRooms As typAcr.RoomConditionRec
        Dim iRand As Short
        Dim kLen As Short
        Dim i As Short
        Dim lFlg As Boolean
        Dim hFlg As Boolean
        '-------------
        lFlg = False
        hFlg = False
        tRooms.setDataForFilePut()
        iRand = CShort(FileOpenMan(GBL_WorkingDirectory & ".ROM", "RAND_RW", typAcr.RoomConditionRecLength))
        If iRand < 0 Then
            ' A failed open gives 1, the same result as both or neither flag.
            giGetPacCalc = 1
        Else
            kLen = CShort(LOF(iRand) / typAcr.RoomConditionRecLength)
            For i = 1 To kLen
                FileGet(iRand, tRooms, i)
                ' Only records with Cond 1 or 3 and the same DiscrimNo count.
                If (tRooms.Cond = 1 Or tRooms.Cond = 3) And tRooms.ACN.DiscrimNo = ptKeitou.DiscrimNo Then
                    ' Calc 1 and 4 set both flags here and below.
                    If tRooms.ACN.Calc = 1 Or tRooms.ACN.Calc = 2 Or tRooms.ACN.Calc = 4 Or tRooms.ACN.Calc = 5 Then
                        lFlg = True '後日：1=>3 1= >2 2=>3 2=>2 11=>3 11 =>2
                    End If
                    If tRooms.ACN.Calc = 1 Or tRooms.ACN.Calc = 3 Or tRooms.ACN.Calc = 4 Or tRooms.ACN.Calc = 6 Then
                        hFlg = True '前日：1=>1 1= >4 2=>1 2=>4 11=>1 11 =>4
                    End If
                End If
            Next
            FileClose()
            ' FileClose() with no argument closes every open file, so iRand is cleared.
            iRand = 0
            ' Both flags or neither gives 1.
            If lFlg = True And hFlg = False Then
                giGetPacCalc = 2
            ElseIf lFlg = False And hFlg = True Then
                giGetPacCalc = 3
            Else
                giGetPacCalc = 1
            End If
        End If
        If iRand > 0 Then FileClose(iRand)
    End Function

End Module
