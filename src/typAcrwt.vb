Module typAcrwt
    'SelRoomSub.RdWtRoom(IFILE, itype, ...): IFILE 1 = .ROM and .ZON, itype 11 = 計算系 入力 (as the calls RdWtRoom(1, 11, ...))
    Public Const RW_READ As Short = 1
    Public Const ROOM_DATA_AND_ROOMZONE_DATA As Short = 11
End Module
