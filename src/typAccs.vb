''' <summary>
''' Describes one fixed-width record of constant-air-volume selection data. DctP, kW and Steam hold
''' paired values at indices 0 and 1, and motor is a Byte table. Initialize allocates those arrays,
''' setDataForFilePut prepares Kataban before writing, and Clone returns a copy that owns its own
''' arrays.
''' </summary>
Module typAccs
    ''' <summary>ACC選定用データレコード</summary>
    ''' <remarks>定風量</remarks>
    Public Structure ACCSelectDataRec
        <VBFixedString(8)>
        Dim Kataban As String        '名称・型番
        Dim StdQ As Short            '標準風量
        <VBFixedArray(1)>
        Dim DctP() As Short     'DCT負荷表示  0:内 1:外
        <VBFixedArray(1)>
        Dim kW() As Single       '標準kW      0:内 1:外
        Dim CapacityC As Integer     '冷房能力
        Dim CapacityH As Integer     '暖房能力
        Dim Water As Single          '標準水量
        Dim WaterLoss As Single      '流路抵抗
        <VBFixedArray(1)>
        Dim Steam() As Single    '標準蒸気量  0:内 1:外
        Dim Wait As Short            '待機電力kw
        ''' <summary>
        ''' Bounds 13 and 2 give 14 rows of 3 Byte entries, 42 in all. Initialize and the Clone
        ''' loops use the same bounds.
        ''' </summary>
        <VBFixedArray(13, 2)>
        Dim motor(,) As Byte        '20130520 モータ容量  0:風量制御電力 1:ヒータ容量　2：CO2モータ

        Public Sub Initialize()
            ReDim DctP(1)
            ReDim kW(1)
            ReDim Steam(1)
            ReDim motor(13, 2)
        End Sub
        'ファイル出力のために構造体の文字列を初期化する
        Public Sub setDataForFilePut()
            ' Width 8 matches the VBFixedString(8) on Kataban, so change both together.
            setDataWithSpace(Kataban, 8)

        End Sub
        ''' <summary>
        ''' Initialize must come first because a New structure's arrays are Nothing and the element
        ''' copies below would fail on them.
        ''' </summary>
        Public Function Clone() As ACCSelectDataRec
            Clone = New ACCSelectDataRec()
            Clone.Initialize()
            Clone.Kataban = Me.Kataban
            Clone.StdQ = Me.StdQ
            For j As Short = 0 To 1
                Clone.DctP(j) = Me.DctP(j)
            Next
            For j As Short = 0 To 1
                Clone.kW(j) = Me.kW(j)
            Next
            Clone.CapacityC = Me.CapacityC
            Clone.CapacityH = Me.CapacityH
            Clone.Water = Me.Water
            Clone.WaterLoss = Me.WaterLoss
            For j As Short = 0 To 1
                Clone.Steam(j) = Me.Steam(j)
            Next
            Clone.Wait = Me.Wait
            For j As Short = 0 To 13
                For k As Short = 0 To 2
                    Clone.motor(j, k) = Me.motor(j, k)
                Next k
            Next j
        End Function
    End Structure

End Module
