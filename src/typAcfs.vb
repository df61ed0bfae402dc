''' <summary>
''' Defines the FCU selection data record: the Short Kata, the 8-character Katashiki, five two-entry
''' Single arrays and six Short tables with two columns each. Initialize allocates every array to
''' its VBFixedArray bounds, and setDataForFilePut prepares Katashiki for writing. Clone copies all
''' arrays element by element so the copy owns its storage.
''' </summary>
Module typAcfs
    Public Structure FCUSelectDataRec
        Dim Kata As Short
        <VBFixedString(8)>
        Dim Katashiki As String
        Dim StdQ As Short
        <VBFixedArray(1)>
        Dim StdWc() As Single
        <VBFixedArray(1)>
        Dim StdWh() As Single
        <VBFixedArray(1)>
        Dim MinW() As Single
        <VBFixedArray(1)>
        Dim MaxW() As Single
        Dim DB As Short
        <VBFixedArray(1)>
        Dim Loss() As Single
        Dim VA50 As Short
        Dim VA60 As Short
        ''' <summary>
        ''' ch, SCh_min and SCh_max have rows 0 to 5 (six), while hh, ShH_min and ShH_max have rows
        ''' 0 to 4 (five). Each has two columns, so ch holds 12 Shorts and hh holds 10.
        ''' </summary>
        <VBFixedArray(5, 1)>
        Dim ch(,) As Short
        <VBFixedArray(4, 1)>
        Dim hh(,) As Short
        <VBFixedArray(5, 1)>
        Dim SCh_min(,) As Short
        <VBFixedArray(5, 1)>
        Dim SCh_max(,) As Short
        <VBFixedArray(4, 1)>
        Dim ShH_min(,) As Short
        <VBFixedArray(4, 1)>
        Dim ShH_max(,) As Short

        ''' <summary>
        ''' Every array declared with VBFixedArray is allocated here. Leaving one out would make
        ''' Clone and any indexing of that array fail, since it would stay Nothing.
        ''' </summary>
        Public Sub Initialize()
            ReDim StdWc(1)
            ReDim StdWh(1)
            ReDim MinW(1)
            ReDim MaxW(1)
            ReDim ch(5, 1)
            ReDim hh(4, 1)
            ReDim SCh_min(5, 1)
            ReDim SCh_max(5, 1)
            ReDim ShH_min(4, 1)
            ReDim ShH_max(4, 1)

            ReDim Loss(1)

        End Sub
        'ファイル出力のために構造体の文字列を初期化する
        Public Sub setDataForFilePut()
            setDataWithSpace(Katashiki, 8)

        End Sub
        Public Function Clone() As FCUSelectDataRec
            Clone = New FCUSelectDataRec()
            Clone.Initialize()
            Clone.Kata = Me.Kata
            Clone.Katashiki = Me.Katashiki
            Clone.StdQ = Me.StdQ
            ' StdWc, StdWh and Loss share the bounds 0 to 1, so one loop copies all three.
            For j As Short = 0 To 1
                Clone.StdWc(j) = Me.StdWc(j)
                Clone.StdWh(j) = Me.StdWh(j)
                Clone.Loss(j) = Me.Loss(j)
            Next
            For j As Short = 0 To 1
                Clone.MinW(j) = Me.MinW(j)
            Next
            For j As Short = 0 To 1
                Clone.MaxW(j) = Me.MaxW(j)
            Next
            Clone.DB = Me.DB
            Clone.VA50 = Me.VA50
            Clone.VA60 = Me.VA60
            ' Loop bounds mirror the declarations: 0 to 5 for ch and the SCh tables, 0 to 4 for hh
            ' and the ShH tables. A bound change in a declaration needs the same change here and
            ' in Initialize.
            For j As Short = 0 To 5
                For k As Short = 0 To 1
                    Clone.ch(j, k) = Me.ch(j, k)
                Next k
            Next j
            For j As Short = 0 To 4
                For k As Short = 0 To 1
                    Clone.hh(j, k) = Me.hh(j, k)
                Next k
            Next j
            For j As Short = 0 To 5
                For k As Short = 0 To 1
                    Clone.SCh_min(j, k) = Me.SCh_min(j, k)
                Next k
            Next j
            For j As Short = 0 To 5
                For k As Short = 0 To 1
                    Clone.SCh_max(j, k) = Me.SCh_max(j, k)
                Next k
            Next j
            For j As Short = 0 To 4
                For k As Short = 0 To 1
                    Clone.ShH_min(j, k) = Me.ShH_min(j, k)
                Next k
            Next j
            For j As Short = 0 To 4
                For k As Short = 0 To 1
                    Clone.ShH_max(j, k) = Me.ShH_max(j, k)
                Next k
            Next j
        End Function
    End Structure
End Module
