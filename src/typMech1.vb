''' <summary>
''' Declares fixed-layout records for room-index tables, material layers, structure definitions,
''' outdoor conditions and scalar result blocks. Records with VBFixedArray fields carry an
''' Initialize that allocates each array to its declared upper bound, because the attribute alone
''' leaves them Nothing. Records that nest MATERIALS allocate it through MATE.Initialize. Only EF6
''' and OUTDOOR have Clone. Plain assignment of the other array-holding records copies array
''' references, so the copies share elements.
''' </summary>
Module typMech1

    Public Structure EF6
        ''' <summary>
        ''' Upper bound 8 gives nine elements, indexes 0 to 8, and Clone copies each of them.
        ''' </summary>
        <VBFixedArray(8)> Public dat() As Short

        Public Sub Initialize()
            ReDim dat(8)
        End Sub

        Public Function Clone() As EF6
            Clone = New EF6
            Call Clone.Initialize()
            Dim i As Short
            For i = 0 To 8
                Clone.dat(i) = Me.dat(i)
            Next
        End Function
    End Structure

    ''' <summary>
    ''' Both arrays hold 1000 Shorts, indexes 0 to 999, the same count as ROOM_NUM_MAX. Assigning
    ''' this structure copies the array references, not the elements.
    ''' </summary>
    Public Structure SyuukeiRoomManage
        Public Num As Short '集計ルーム数　旧アルゴリズムの場合は1固定
        <VBFixedArray(999)> Public RoomRec_Renamed() As Short

        'ルーム単位負荷の出力における集計ルーム順
        '1桁：集計ルーム数
        '2桁以降（１ＯＳはめ）：主たる装置（装置部分群と合算した場合はその親装置）の室NO
        <VBFixedArray(999)> Public toEF4() As Short

        Public Sub Initialize()
            ReDim RoomRec_Renamed(999)
            ReDim toEF4(999)
        End Sub
    End Structure

    ''' <summary>
    ''' Same pair of 1000-element arrays as SyuukeiRoomManage, plus a 40-character name. A copy made
    ''' by assignment shares both arrays with the original.
    ''' </summary>
    Public Structure EF5
        <VBFixedString(40)> Public names As String
        Public Num As Short
        <VBFixedArray(999)> Public RoomRec_Renamed() As Short
        <VBFixedArray(999)> Public flag() As Short

        Public Sub Initialize()
            ReDim RoomRec_Renamed(999)
            ReDim flag(999)
        End Sub
    End Structure

    ''' <summary>
    ''' MATNO, MTH and BLIND are parallel 16-element arrays (indexes 0 to 15), so one index selects
    ''' one entry in all three. The scalars that follow need no allocation.
    ''' </summary>
    Public Structure MATERIALS
        Dim KAZ As Short
        <VBFixedArray(15)> Dim MATNO() As Short
        <VBFixedArray(15)> Dim MTH() As Single
        <VBFixedArray(15)> Dim BLIND() As Short
        Dim SC1 As Single
        Dim SC2 As Single
        Dim TYPE As Short '種類 1.剛性 2.可撓 3.ガラス

        ''' <summary>
        ''' Must run before any of the three arrays is read or written; until then they are Nothing.
        ''' </summary>
        Public Sub Initialize()
            ReDim MATNO(15)
            ReDim MTH(15)
            ReDim BLIND(15)
        End Sub
    End Structure

    Public Structure INPSTRC2 'STRNAME
        <VBFixedString(6)> Public names As String
        Dim kind As Short
        Dim MATE As MATERIALS
        <VBFixedString(32)> Public HOSOKU As String
        ''' <summary>
        ''' Calling Initialize on the MATE field directly allocates the arrays inside this record.
        ''' Calling it on a copy of MATE would leave this record's arrays unallocated.
        ''' </summary>
        Public Sub Initialize()
            Call MATE.Initialize()
        End Sub
    End Structure

    ''' <summary>
    ''' KH1 and Kh2 beside a MATERIALS block. STRPRT below holds the same fields plus names, kind
    ''' and TEIGI.
    ''' </summary>
    Public Structure STRMAST
        Dim KH1 As Single
        Dim Kh2 As Single
        Dim MATE As MATERIALS
        Public Sub Initialize()
            Call MATE.Initialize()
        End Sub
    End Structure

    Public Structure STRPRT
        <VBFixedString(6)> Public names As String
        Dim kind As Short
        Dim TEIGI As Short
        Dim KH1 As Single
        Dim Kh2 As Single
        Dim MATE As MATERIALS
        Public Sub Initialize()
            Call MATE.Initialize()
        End Sub
    End Structure

    ''' <summary>
    ''' SDB, sWB, sx, srh and sh are four-element Single arrays (indexes 0 to 3) beside the scalars
    ''' sDB2 and SWB2. The w-prefixed fields are scalars only.
    ''' </summary>
    Public Structure OUTDOOR
        <VBFixedString(6)> Public NDIR As String
        Dim sDB2 As Single
        <VBFixedArray(3)> Dim SDB() As Single
        Dim SWB2 As Single
        <VBFixedArray(3)> Dim sWB() As Single
        <VBFixedArray(3)> Dim sx() As Single
        <VBFixedArray(3)> Dim srh() As Single
        <VBFixedArray(3)> Dim sh() As Single
        Dim Ts As Single
        Dim nsWIN As Short
        Dim wDB As Single
        Dim wWB As Single
        Dim wX As Single
        Dim wrh As Single
        Dim wH As Single
        Dim nwWIN As Short
        Dim CHIKUT As Short
        Dim CHIKUB As Short
        Dim CHIKUS As Short

        ''' <summary>
        ''' Passes NDIR at the width of its VBFixedString(6) declaration.
        ''' </summary>
        Public Sub setDataForFilePut()
            Call setDataWithSpace(NDIR, 6)
        End Sub

        Public Sub Initialize()
            ReDim SDB(3)
            ReDim sWB(3)
            ReDim sx(3)
            ReDim srh(3)
            ReDim sh(3)
        End Sub

        ''' <summary>
        ''' All five arrays share one loop because they have the same bounds. If any VBFixedArray
        ''' bound changes, both Initialize and this loop must change with it.
        ''' </summary>
        Public Function Clone() As OUTDOOR
            Clone = New OUTDOOR
            Call Clone.Initialize()
            Clone.NDIR = Me.NDIR
            Clone.sDB2 = Me.sDB2
            Dim i As Short
            For i = 0 To 3
                Clone.SDB(i) = Me.SDB(i)
                Clone.sWB(i) = Me.sWB(i)
                Clone.sx(i) = Me.sx(i)
                Clone.srh(i) = Me.srh(i)
                Clone.sh(i) = Me.sh(i)
            Next
            Clone.SWB2 = Me.SWB2
            Clone.Ts = Me.Ts
            Clone.nsWIN = Me.nsWIN
            Clone.wDB = Me.wDB
            Clone.wWB = Me.wWB
            Clone.wX = Me.wX
            Clone.wrh = Me.wrh
            Clone.wH = Me.wH
            Clone.nwWIN = Me.nwWIN
            Clone.CHIKUT = Me.CHIKUT
            Clone.CHIKUB = Me.CHIKUB
            Clone.CHIKUS = Me.CHIKUS
        End Function

    End Structure

    ''' <summary>
    ''' Holds only fixed strings (4 and 7 characters) and scalars, so assignment copies it fully and
    ''' no Initialize is needed.
    ''' </summary>
    Public Structure EF1
        <VBFixedString(4)> Public PHOU As String
        <VBFixedString(7)> Public PSYU As String
        Public PKS As Single
        Public PETD1 As Single
        Public PETD2 As Single
        Public PETD3 As Single
        Public PETD4 As Single
        Public PQKC1 As Integer
        Public PQKC2 As Integer
        Public PQKC3 As Integer
        Public PQKC4 As Integer
        Public PKW As Single
        Public PDT As Single
        Public PHK As Single
        Public PQHE As Integer
        Public PA As Single
        Public sngNisha As Single
    End Structure

    ''' <summary>
    ''' All fields are scalars, so no Initialize is needed and assignment copies everything. Many
    ''' names pair with a W-suffixed twin, such as PLQHS and PLQHSW.
    ''' </summary>
    Public Structure EF3
        Dim PLQE As Integer
        Dim PLQEW As Integer
        Dim PHITO As Integer
        Dim PLQHS As Integer
        Dim PLQHL As Integer
        Dim PLQHSW As Integer
        Dim PLQHLW As Integer
        Dim PLQM As Integer
        Dim PLQM1 As Integer
        Dim PLQM2 As Integer
        Dim PLQMW As Integer
        Dim PLQM1W As Integer
        Dim PLQM2W As Integer
        Dim PLQMSH As Integer
        Dim PLQMLH As Integer
        Dim PLQMSHW As Integer
        Dim PLQMLHW As Integer
        Dim POIDT1 As Single
        Dim POIDT2 As Single
        Dim POIDT3 As Single
        Dim POIDT4 As Single
        Dim POIDT5 As Single
        Dim POIDX1 As Single
        Dim POIDX2 As Single
        Dim PQOOS As Single
        Dim PQOOW As Single
        Dim PLQOS1 As Integer
        Dim PLQOS2 As Integer
        Dim PLQOS3 As Integer
        Dim PLQOS4 As Integer
        Dim PLQOSL As Integer
        Dim PLQOWS As Integer
        Dim PLQOWL As Integer
        Dim PQOOKS As Single
        Dim PQOOKW As Single
        Dim PLQOKS1 As Integer
        Dim PLQOKS2 As Integer
        Dim PLQOKS3 As Integer
        Dim PLQOKS4 As Integer
        Dim PLQOKSL As Integer
        Dim PLQOKWS As Integer
        Dim PLQOKWL As Integer
    End Structure

    ''' <summary>
    ''' Scalars only. PJMAX is the single Byte field and holds 0 to 255; the rest are Integer or
    ''' Single.
    ''' </summary>
    Public Structure EF4

        Dim PLTQKCO1 As Integer
        Dim PLTQKCO2 As Integer
        Dim PLTQKCO3 As Integer
        Dim PLTQKCO4 As Integer
        Dim PLTQKHE As Integer

        Dim PLTQGCO1 As Integer
        Dim PLTQGCO2 As Integer
        Dim PLTQGCO3 As Integer
        Dim PLTQGCO4 As Integer

        Dim PLQCOOLS00 As Integer
        Dim PLQCOOLL0 As Integer
        Dim PLQHEATS00 As Integer
        Dim PLQHEATL0 As Integer
        Dim PLQCOOLS01 As Integer
        Dim PLQCOOLS02 As Integer
        Dim PLQCOOLS03 As Integer
        Dim PLQCOOLS04 As Integer
        Dim PLQHEATS0 As Integer

        Dim PLQCOOLS1 As Integer
        Dim PLQCOOLS2 As Integer
        Dim PLQCOOLS3 As Integer
        Dim PLQCOOLS4 As Integer
        Dim PLQHEATS As Integer
        Dim PLQCOOLL1 As Integer
        Dim PLQCOOLL2 As Integer
        Dim PLQCOOLL3 As Integer
        Dim PLQCOOLL4 As Integer
        Dim PHQHEATL As Integer
        Dim PLQCOOLT1 As Integer
        Dim PLQCOOLT2 As Integer
        Dim PLQCOOLT3 As Integer
        Dim PLQCOOLT4 As Integer
        Dim PLQHEATT As Integer
        Dim PQCTANI1 As Single
        Dim PQCTANI2 As Single
        Dim PQCTANI3 As Single
        Dim PQCTANI4 As Single
        Dim PQHTANI As Single
        Dim PLQCOTMAX As Integer
        Dim PQCMTANI As Single
        Dim PJMAX As Byte
        Dim PSUKIA11 As Single
        Dim PSUKIA21 As Single
        Dim PSUKIA12 As Single
        Dim PSUKIA22 As Single

        Dim POLL1 As Integer
        Dim POLL2 As Integer
        Dim POII1 As Integer
        Dim POII2 As Integer
        Dim POIL1 As Integer
        Dim POIL2 As Integer
        Dim POIL3 As Integer

        Dim PLTQLS1 As Integer
        Dim PLTQLS2 As Integer
        Dim PLTQLS3 As Integer
        Dim PLTQLS4 As Integer
        Dim PLTQLS5 As Integer
        Dim PLTQLLS1 As Integer
        Dim PLTQLLS2 As Integer
        Dim PLTQLLS3 As Integer
        Dim PLTQLLS4 As Integer
        Dim PLTQLLW As Integer
    End Structure

    ''' <summary>
    ''' INPSTRC1, INPSTRC2 and INPSTRC3 share the 6-character names and kind fields. INPSTRC1 and
    ''' INPSTRC2 also share the 32-character HOSOKU.
    ''' </summary>
    Public Structure INPSTRC1 'STRNAME
        <VBFixedString(6)> Public names As String
        Dim kind As Short
        Dim STRNO As Short
        <VBFixedString(32)> Public HOSOKU As String
    End Structure

    ''' <summary>
    ''' Holds SC1, SC2 and TYPE as MATERIALS does, and KH1 and Kh2 as STRMAST does, but none of the
    ''' material arrays, so it needs no Initialize.
    ''' </summary>
    Public Structure INPSTRC3 'STRNAME
        <VBFixedString(6)> Public names As String
        Dim kind As Short
        Dim SC1 As Single
        Dim SC2 As Single
        Dim TYPE As Short '種類1.剛性2.可撓3.ｶﾞﾗｽ
        Dim KH1 As Single
        Dim Kh2 As Single
    End Structure

End Module
