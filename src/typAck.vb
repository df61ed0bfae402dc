''' <summary>
''' Declares record structures with fixed-length string and array fields, plus predicates over a
''' KeitouInformRec's Syukei code and Gaichoki flag. Syukei is split by integer arithmetic: Syukei \
''' 10000 gives the leading part and (Syukei \ 100) Mod 100 gives the middle two digits, so 30201
''' yields 3 and 2. gblIsMPacGUnitK reuses gblIsMPacGUnitR with a Gaichoki value of 3 instead of the
''' default 2.
''' </summary>
Module typAck

    'KeitouInformRec.Syukei
    Public Enum eKeiType
        GAICHOKI_20101 = 20101
        GAICHOKI_20103 = 20103
    End Enum
    'KeitouInformRec.SenteiFlag
    Public Enum JOKEN_CHK As Short
        SENTEI_OK = 1
    End Enum

    '//************************************************************************************************
    '//
    Public Structure KeitouInformRec
        Dim DiscrimNo As Short
        Dim ParentNo As Short
        <VBFixedString(10)> Public Kigou As String
        <VBFixedString(20)> Public Meisyou As String
        Dim Syukei As Integer
        Dim Compact As Short
        Dim EG As Short
        Dim ItsType As Short
        Dim RecNo As Short
        Dim PrintFG As Short
        Dim RoomNum As Short
        Dim SenteiFlag As Short
        Dim MultiFlag As Short
        Dim Gaichoki As Short
        Dim GaichokiFlag As Short
        Dim SenteiFlagGU As Short  '負荷集計定格風量となる負荷を指定する GU周りで複数の集計単位がある場合に使用
        Dim NaibuFlag As Short
        Dim OndosaFlag As Short
        Dim KeisanKubun As Short  '\1強制 ;\2補間 \3積上
        Dim GaikiYusen As Short  '1:外気優先 2:均等後最大外気
        Dim NaibufukaKoryo As Short  '1:均等(定格) ;2 比例(定格) ;3:比例(運転)\
        Public Sub setDataForFilePut()
            ' Passes the two fixed strings with the same widths as their VBFixedString attributes,
            ' 10 and 20.
            AppUtilForDotNet.setDataWithSpace(Kigou, 10)
            AppUtilForDotNet.setDataWithSpace(Meisyou, 20)
        End Sub

        '定格と年運は互いに干渉しない条件として使用するもの
        Public Function IsFixedDtc2() As Short
            ' Returns 1 only when OndosaFlag is 1, Gaichoki is 0 and Syukei differs from 20103,
            ' the value of eKeiType.GAICHOKI_20103; otherwise it returns 0.
            IsFixedDtc2 = IIf(OndosaFlag = 1 And Syukei <> 20103 And Gaichoki = 0, 1,
                              0)
        End Function
    End Structure

    Public Structure EF5_ACE
        <VBFixedString(40)> Public names As String
        Dim Num As Short
        Dim flag As Short
        ''' <summary>
        ''' Indices run from 0 to 999, giving 1000 elements; the field starts as Nothing, so
        ''' Initialize must run before the array is used.
        ''' </summary>
        <VBFixedArray(999)> Dim RoomRec_Renamed() As Short
        Public Sub Initialize()
            ReDim RoomRec_Renamed(999)

        End Sub
        Public Sub setDataForFilePut()
            AppUtilForDotNet.setDataWithSpace(names, 40)
        End Sub
        Public Function Clone() As EF5_ACE
            Dim retdata As New EF5_ACE
            Dim i As Short
            retdata.Initialize()
            retdata.names = names
            retdata.Num = Num
            retdata.flag = flag
            ' Copies element by element so the clone gets its own array; the source must have been
            ' initialized, or indexing it fails.
            For i = 0 To 999
                retdata.RoomRec_Renamed(i) = RoomRec_Renamed(i)
            Next
            Return retdata
        End Function
    End Structure

    ''' <summary>
    ''' 外調機で、定風量系統で、外気冷房であればTRUE
    ''' </summary>
    ''' <param name="ptKeitou"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function gblIsPacGaichoKi(ByVal ptKeitou As KeitouInformRec) As Boolean
        Dim wSyukei As String
        wSyukei = ptKeitou.Syukei
        ' '\' binds tighter than Mod. E.g. Syukei 30201: 30201 \ 10000 = 3 and 30201 \ 100 Mod 100
        ' = 302 Mod 100 = 2, so with Gaichoki 1 the result is True; middle digits of 3 also
        ' qualify. The Integer passes through a String and back through CLng.
        gblIsPacGaichoKi = ((CLng(wSyukei) \ 10000 = 3) _
        And (CLng(wSyukei) \ 100 Mod 100 = 2 Or CLng(wSyukei) \ 100 Mod 100 = 3) _
        And ptKeitou.Gaichoki = 1)
    End Function

    ''' <summary>
    ''' 外調機(全熱交換器)で、外気導入機能を使用であれば TRUE
    ''' </summary>
    ''' <param name="ptKeitou"></param>
    ''' <param name="piGaichoki"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function gblIsMPacGUnitR(ByVal ptKeitou As KeitouInformRec, Optional piGaichoki As Short = 2) As Boolean
        Dim wSyukei As String
        wSyukei = ptKeitou.Syukei
        ' Requires a leading part of 3 and middle digits of exactly 3, e.g. 30301, and Gaichoki
        ' equal to piGaichoki, which is 2 unless given; &H3S is the Short value 3.
        gblIsMPacGUnitR = ((CLng(wSyukei) \ 10000) = &H3S) _
         And ((CLng(wSyukei) \ 100 Mod 100) = &H3S) _
         And (ptKeitou.Gaichoki = piGaichoki)
    End Function

    ''' <summary>
    ''' 外調機(全熱交換器)で、空調機連動であれば TRUE
    ''' </summary>
    ''' <param name="ptKeitou"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function gblIsMPacGUnitK(ByVal ptKeitou As KeitouInformRec) As Boolean
        gblIsMPacGUnitK = gblIsMPacGUnitR(ptKeitou, 3)
    End Function
End Module
