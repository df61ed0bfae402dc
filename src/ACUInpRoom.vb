' Handles the room-input step for rooms being attached to the current system in GBL_KEITOU. The
' public entry routines (FCU_InpRoom, ACU_InpRoom, DCU_InpRoom) reset the module's records, set
' itype, gblIsDCU and sometimes gblIsSDU, and optionally load the unit record for the current
' system before showing the room list. SelectedRoomACU and SelectedRoomFCU then run when a room is
' picked: each loads the room, prepares unit and zone data, and passes it through AceMInpRoom in
' the order Set…, MInpRoom, Get…. When AceMInpRoom ends with status 1, the room's equipment from
' its previous system is deleted and the room and unit records are written back. An entry routine
' must run before the selection handlers, because they rely on the module-level records it fills;
' every routine reports failure as a negative Short status. A separate chain starting at
' gGetGaichokiFuka works out sensible and latent outdoor-air loads from room and design
' conditions.
Option Strict Off
Option Explicit On

Imports System.Math

Module ACUInpRoom
    ''' <summary>
    ''' Unit record for the current system, loaded by ACU_InpRoom when GBL_CHAINFLAG is 102 and
    ''' written back by AcuFcu at RecNoA when gblIsDCU is False.
    ''' </summary>
    Private ACUDATA As typAcu.ACUInformRec
    ''' <summary>
    ''' Record found by AcuAct through ACTixDiscrimNo; AcuAct edits it through AceMInpRoom and
    ''' writes it back at the record number that ACURead returned.
    ''' </summary>
    Private ACTDATA As typAcu.ACUInformRec
    ''' <summary>
    ''' Indices 0 to 5 exist; IinitFCUDATA and StructInitialize touch only 1 to 5, and the
    ''' KeisanKubun loops set 0 to 4.
    ''' </summary>
    Private FCUDATA(5) As typAcf.FCUConditionRec
    ''' <summary>
    ''' Record number of the ACU or DCU record. SelectedRoomACU sets it to -1 under GBL_CHAINFLAG
    ''' 104 when the room is not in a 2xxx group, and AcuAct then takes its clearing path.
    ''' </summary>
    Private RecNoA As Short
    ''' <summary>
    ''' Record numbers of the FCU records that FCURecGet finds for the room, later passed to FCURead
    ''' and FCUWrite by SelectedRoomFCU.
    ''' </summary>
    Private RecNoF(5) As Short
    Private ROOMDATA As typAcr.RoomConditionRec
    Private ROOMZONE As typAcz.RoomZoneRec
    Private DCUDATA As TypAcdcu.DCUInformRec
    Private SDUDATA As TypAcsdu.SDUInformRec
    ''' <summary>
    ''' SelectedRoomFCU uses this array and RoomHoui below; AcuFcu declares locals with the same
    ''' names, which hide these fields.
    ''' </summary>
    Private houi(5) As Short
    Private RoomHoui(5) As Short
    ''' <summary>
    ''' Passed to SelRoomShow and used as AceMInpRoom.AcType. StructInitialize does not reset it, so
    ''' it keeps its last value until an entry routine sets it again.
    ''' </summary>
    Private itype As Short

    Public Sub FCU_InpRoom()
        ' Clears room, zone and FCU data so that nothing from an earlier selection carries into
        ' this one.
        StructInitialize()

        ' Sets no unit record and reads none; the selection handlers fill FCUDATA themselves.
        itype = 1
        gblIsDCU = False

        SelRoomSub.SelRoomShow(itype)

    End Sub

    ''' <summary>
    ''' Returns 0 on success or the first negative status from a record call; on failure the room
    ''' list is not shown.
    ''' </summary>
    Public Function ACU_InpRoom() As Short

        Const mcssName As String = "ACU_InpRoom"

        Dim mssReturn As Short = 0
        Dim mssStatus As Short = 0

        GBLDebugTrace.ZZEnt(mcssName)

        StructInitialize()

        ' For any GBL_CHAINFLAG other than 102 or 104, itype keeps whatever value an earlier entry
        ' set.
        If GBL_CHAINFLAG = 102 Then itype = 2
        If GBL_CHAINFLAG = 104 Then itype = 6

        gblIsDCU = False

        If GBL_CHAINFLAG = 102 Then
            ' Resets ACUDATA before ACURead fills it and sets RecNoA.
            SelectACUSub.IinitACUDATA(ACUDATA)
            mssReturn = SelectACUSub.ACURead(ACUDATA, RecNoA)
            ' In a single-line If, every colon-joined statement belongs to the Then part, so the
            ' jump to LabelExit happens only when mssReturn is negative. The same pattern is used
            ' throughout the module.
            If mssReturn < 0 Then mssStatus = mssReturn : GoTo LabelExit
            ' If the record that was read belongs to another system, the record number for the
            ' current system's DiscrimNo is looked up, and ACUDATA is reset after that lookup;
            ' RecNoA keeps the value ACURecGet returned.
            If (ACUDATA.DiscrimNo <> GBL_KEITOU.DiscrimNo) Then
                mssReturn = SelRoomSub.ACURecGet(GBL_KEITOU.DiscrimNo, RecNoA)
                If mssReturn < 0 Then mssStatus = mssReturn : GoTo LabelExit

                SelectACUSub.IinitACUDATA(ACUDATA)
            End If
        End If

        SelRoomSub.SelRoomShow(itype)

LabelExit:

        ACU_InpRoom = mssStatus
        GBLDebugTrace.ZZExit("ACU_InpRoom " & mssStatus)

    End Function

    ''' <summary>
    ''' Does the same job as ACU_InpRoom for DCU records and always uses itype 2. gblIsDCU later
    ''' makes AcuFcu write DCUDATA instead of the ACU and FCU records.
    ''' </summary>
    Public Function DCU_InpRoom() As Short

        Const mcssName As String = "DCU_InpRoom"

        Dim mssReturn As Short = 0
        Dim mssStatus As Short = 0

        GBLDebugTrace.ZZEnt(mcssName)

        StructInitialize()

        itype = 2
        gblIsDCU = True
        gblIsSDU = False

        SelectDCUSub.IinitDCUDATA(DCUDATA)
        mssReturn = SelectDCUSub.DCURead(DCUDATA, RecNoA)
        If mssReturn < 0 Then mssStatus = mssReturn : GoTo LabelExit

        ' When the stored DCU record belongs to another system, RecNoA is replaced by the record
        ' number that DCURecGet finds for the current DiscrimNo, and DCUDATA is reset.
        If (DCUDATA.DiscrimNo <> GBL_KEITOU.DiscrimNo) Then
            mssReturn = SelectDCUSub.DCURecGet(GBL_KEITOU.DiscrimNo, RecNoA)
            If mssReturn < 0 Then mssStatus = mssReturn : GoTo LabelExit

            SelectDCUSub.IinitDCUDATA(DCUDATA)

        End If

        SelRoomSub.SelRoomShow(itype)

LabelExit:

        DCU_InpRoom = mssStatus
        GBLDebugTrace.ZZExit("DCU_InpRoom " & mssStatus)

    End Function

    ''' <summary>
    ''' Folds zones 2 to 4 into zone 1, stopping at the first zone whose DirectNo is -1. Zone 1's
    ''' own load fields are cleared first, so they end up holding only the sum of the folded zones.
    ''' Example: zone 2 qcSH9=100 and zone 3 qcSH9=50, with zone 4 DirectNo -1, give zone 1
    ''' qcSH9=150 and zero loads in zones 2 and 3.
    ''' </summary>
    Private Sub ACTPSyukei(ByRef ROOMZONE As typAcz.RoomZoneRec)
        Dim mi As Short

        ROOMZONE.Zone(1).Qr.qcSH9 = 0
        ROOMZONE.Zone(1).Qr.qcSH12 = 0
        ROOMZONE.Zone(1).Qr.qcSH14 = 0
        ROOMZONE.Zone(1).Qr.qcSH16 = 0
        ROOMZONE.Zone(1).Qr.qcLH9 = 0
        ROOMZONE.Zone(1).Qr.qcLH12 = 0
        ROOMZONE.Zone(1).Qr.qcLH14 = 0
        ROOMZONE.Zone(1).Qr.qcLH16 = 0
        ROOMZONE.Zone(1).Qr.qhSH = 0
        ROOMZONE.Zone(1).Qr.qhLH = 0

        ' When zone 1 has no direction (-1), only the clearing above takes place and the other
        ' zones are left as they are.
        If ROOMZONE.Zone(1).DirectNo <> -1 Then
            mi = 2
            Do
                If ROOMZONE.Zone(mi).DirectNo = -1 Then Exit Do
                ROOMZONE.Zone(1).Qr.qcSH9 = ROOMZONE.Zone(1).Qr.qcSH9 + ROOMZONE.Zone(mi).Qr.qcSH9
                ROOMZONE.Zone(1).Qr.qcSH12 = ROOMZONE.Zone(1).Qr.qcSH12 + ROOMZONE.Zone(mi).Qr.qcSH12
                ROOMZONE.Zone(1).Qr.qcSH14 = ROOMZONE.Zone(1).Qr.qcSH14 + ROOMZONE.Zone(mi).Qr.qcSH14
                ROOMZONE.Zone(1).Qr.qcSH16 = ROOMZONE.Zone(1).Qr.qcSH16 + ROOMZONE.Zone(mi).Qr.qcSH16
                ROOMZONE.Zone(1).Qr.qcLH9 = ROOMZONE.Zone(1).Qr.qcLH9 + ROOMZONE.Zone(mi).Qr.qcLH9
                ROOMZONE.Zone(1).Qr.qcLH12 = ROOMZONE.Zone(1).Qr.qcLH12 + ROOMZONE.Zone(mi).Qr.qcLH12
                ROOMZONE.Zone(1).Qr.qcLH14 = ROOMZONE.Zone(1).Qr.qcLH14 + ROOMZONE.Zone(mi).Qr.qcLH14
                ROOMZONE.Zone(1).Qr.qcLH16 = ROOMZONE.Zone(1).Qr.qcLH16 + ROOMZONE.Zone(mi).Qr.qcLH16
                ROOMZONE.Zone(1).Qr.qhSH = ROOMZONE.Zone(1).Qr.qhSH + ROOMZONE.Zone(mi).Qr.qhSH
                ROOMZONE.Zone(1).Qr.qhLH = ROOMZONE.Zone(1).Qr.qhLH + ROOMZONE.Zone(mi).Qr.qhLH

                ' Each folded zone is tagged with zone 1's DirectNo as its UseNo and gets zero
                ' area, with PRShare 100 and OAShare 0.
                ROOMZONE.Zone(mi).UseNo = ROOMZONE.Zone(1).DirectNo
                ROOMZONE.Zone(mi).Area = 0
                ROOMZONE.Zone(mi).PRShare = 100
                ROOMZONE.Zone(mi).OAShare = 0

                ROOMZONE.Zone(mi).Qr.qcSH9 = 0
                ROOMZONE.Zone(mi).Qr.qcSH12 = 0
                ROOMZONE.Zone(mi).Qr.qcSH14 = 0
                ROOMZONE.Zone(mi).Qr.qcSH16 = 0
                ROOMZONE.Zone(mi).Qr.qcLH9 = 0
                ROOMZONE.Zone(mi).Qr.qcLH12 = 0
                ROOMZONE.Zone(mi).Qr.qcLH14 = 0
                ROOMZONE.Zone(mi).Qr.qcLH16 = 0
                ROOMZONE.Zone(mi).Qr.qhSH = 0
                ROOMZONE.Zone(mi).Qr.qhLH = 0

                mi = mi + 1
                ' Caps the loop at index 4, so at most zones 2, 3 and 4 are folded.
                If mi > 4 Then Exit Do
            Loop

            ROOMZONE.Zone(1).Area = 0
            ROOMZONE.Zone(1).PRShare = 100
            ROOMZONE.Zone(1).OAShare = 0
        End If

    End Sub

    ''' <summary>
    ''' Attaches the room to an ACT-type unit. It finds the unit record, adjusts zones when the room
    ''' belongs to another system, runs AceMInpRoom with AcType 4 or 5, and commits room and unit
    ''' records when LastCond is 1. If no 4xxx DiscrimNo is found, nothing is read and LastCond
    ''' keeps the caller's value.
    ''' </summary>
    Private Function AcuAct(ByRef itype As Short, ByRef NoRm As Short, ByRef RecNoA As Short, ByRef LastCond As Short) As Short

        Const mcssName As String = "AcuAct"

        Dim RecNoACT As Short
        Dim ACTixDiscrimNo As Short
        Dim RecNoCU As Short
        Dim mlCVS As Boolean
        Dim Status As Short
        Dim ACTDISNO As Short
        Dim RecNo As Short
        Dim msgbox As Short
        Dim Qr As Short
        Dim mssReturn As Short = 0
        Dim mPhsArea(4) As Single

        ' Resets all five entries of mPhsArea before MInpRoom receives them.
        ghsInitArea(mPhsArea)

        Dim mssStatus As Short = 0

        GBLDebugTrace.ZZEnt(mcssName)

        mlCVS = False 'cvsが見つかった時点でTrue

        ' Under GBL_CHAINFLAG 104 the current system is the ACT unit itself. Otherwise the room's
        ' own DiscrimNo or DiscrimNoM is used if its thousands digit is 4, for example
        ' 4012\1000=4. A room with DiscrimNo 2005 and DiscrimNoM 4003 therefore gives 4003.
        If GBL_CHAINFLAG = 104 Then
            'ＡＣＴが入力できる系統から入るとき
            ACTixDiscrimNo = GBL_KEITOU.DiscrimNo
        Else
            'cvSをさがす
            If ROOMDATA.ACN.DiscrimNo \ 1000 = 4 Then
                ACTixDiscrimNo = ROOMDATA.ACN.DiscrimNo
            Else
                If ROOMDATA.ACN.DiscrimNoM \ 1000 = 4 Then
                    ACTixDiscrimNo = ROOMDATA.ACN.DiscrimNoM
                Else
                    ACTixDiscrimNo = -1
                End If
            End If
        End If
        If (ACTixDiscrimNo <> -1) Then
            ' The record is located by DiscrimNo. ACURead returns the record number, which
            ' ACUWrite later reuses.
            SelectACUSub.IinitACUDATA(ACTDATA)
            ACTDATA.DiscrimNo = ACTixDiscrimNo
            mssReturn = SelectACUSub.ACURead(ACTDATA, RecNoCU)
            If mssReturn < 0 Then mssStatus = mssReturn : GoTo LabelExit

            ' Room record number for DeleteMachineRecord if old equipment has to be removed.
            RecNo = GBL_SELROOM(NoRm).RecNo

            ' Three cases. If the room is unconnected or no ACU record was found, nothing is done
            ' here. If the room is connected to neither of the current system's numbers, its used
            ' zones are marked 90 and folded into zone 1. If it is already connected to the
            ' current system, it is left alone.
            If ((ROOMDATA.ACN.DiscrimNo = 0) Or (RecNoA = -1)) Then 'ＣＶＳ元が入力できる系統ではなく、既に接続ないよう
            ElseIf ((ROOMDATA.ACN.DiscrimNo <> GBL_KEITOU.DiscrimNo) And (ROOMDATA.ACN.DiscrimNoM <> GBL_KEITOU.DiscrimNo)) Then
                'KEITOU.DiscrimNo以外のところに接続してる。ゾーン削除
                For mi As Short = 0 To 4    '23/02/28 VRF/HRF/FIX追加で#36
                    If (ROOMZONE.Zone(mi).UseNo <> -1) Then ROOMZONE.Zone(mi).UseNo = 90
                Next

                'AC初期化
                ACTPSyukei(ROOMZONE)

            ElseIf ((ROOMDATA.ACN.DiscrimNo = GBL_KEITOU.DiscrimNo) Or (ROOMDATA.ACN.DiscrimNoM = GBL_KEITOU.DiscrimNo)) Then
                '接続先が選択されている系統ならば特に操作はしない
            End If

            'チェックがあって接続がある時
            If (RecNoA <> -1) Then

                ' Qr is a local used only as the AcType code: 4 for itype 6 and 5 for itype 2. For
                ' any other itype it stays at its default of 0.
                If (itype = 6) Then Qr = 4
                If (itype = 2) Then Qr = 5

                '部屋データをACDATAにコピーする'AC用フィールドはクリア
                AceMInpRoom.AcType = Qr
                ' These steps must run in this order. Set loads AceMInpRoom from the records,
                ' MInpRoom runs the input, Get copies the results back, and the end status then
                ' decides whether anything is saved.
                AceMInpRoom.SetACT_RoomData(ROOMDATA, ROOMZONE, ACTDATA)

                AceMInpRoom.MInpRoom(mlCVS, mPhsArea)
                AceMInpRoom.GetACT_RoomData(ROOMDATA, ROOMZONE, ACTDATA)
                LastCond = AceMInpRoom.GetEndInpRoomStatus

            Else   'フラッシュメモリ上にあってもAcTypeが1の時はクリア処理を実行する

                ' When no ACU record exists, the zones are released without showing any input:
                ' zone 0 is marked 94, used zones 1 to 4 get UseNo 0, and LastCond 1 forces the
                ' commit below.
                ROOMZONE.Zone(0).UseNo = 94

                For mi As Short = 1 To 4    '23/02/28 VRF/HRF/FIX追加で#36
                    If (ROOMZONE.Zone(mi).UseNo <> -1) Then ROOMZONE.Zone(mi).UseNo = 0
                Next mi

                LastCond = 1
            End If
        End If


        ' LastCond 1 commits the change; any other value discards it.
        If LastCond = 1 Then
            If ROOMDATA.ACN.DiscrimNo <> GBL_KEITOU.DiscrimNo Then
                ' Moving between a 4xxx and a 2xxx group, in either direction, keeps the old
                ' equipment; every other move deletes it. Example: current 4001 with room 2003
                ' deletes nothing, while room 1002 removes its FCU records.
                If (GBL_KEITOU.DiscrimNo \ 1000 = 4 And ROOMDATA.ACN.DiscrimNo \ 1000 = 2) _
                    Or (GBL_KEITOU.DiscrimNo \ 1000 = 2 And ROOMDATA.ACN.DiscrimNo \ 1000 = 4) Then
                Else
                    'もとの機器全て削除
                    mssReturn = DeleteMachineRecord(ROOMDATA.ACN.DiscrimNo, RoomRecNo:=RecNo) 'KT_OMOYが変わる
                    If mssReturn < 0 Then mssStatus = mssReturn : GoTo LabelExit
                End If

            End If

            '     ＲＯＯＭを更新する
            mssReturn = SelRoomSub.SetDiscrimNo(itype, NoRm, ROOMDATA)      'K_SELROOMに発電チェックをつける   KK_FCUmasterリード使用
            ' SetDiscrimNo must come before the mode-12 RdWtRoom call so that the room record
            ' passed back carries the new system number.
            If mssReturn < 0 Then mssStatus = mssReturn : GoTo LabelExit

            mssReturn = SelRoomSub.RdWtRoom(1, 12, msgbox, GBL_SELROOM(NoRm).RecNo, ROOMDATA, ROOMZONE)

            If mssReturn < 0 Then mssStatus = mssReturn : GoTo LabelExit

            ' The unit record is written only after the room has been saved, and the list entry is
            ' refreshed only after that write succeeds.
            mssReturn = SelectACUSub.ACUWrite(ACTDATA, RecNoCU)
            If mssReturn < 0 Then mssStatus = mssReturn : GoTo LabelExit
            If (mssReturn >= 0) Then
                GBL_SELROOM(NoRm).ROOMS = ROOMDATA.ROOM.Kai
                GBL_SELROOM(NoRm).ROOMM = ROOMDATA.ROOM.Kigou
                GBL_SELROOM(NoRm).ROOM = ROOMDATA.ROOM.Meisyou
            End If
        Else

            ' On cancel, a room that belongs to another system has all three selection flags
            ' cleared, so it shows as unselected again.
            If (GBL_SELROOM(NoRm).DiscrimNo <> GBL_KEITOU.DiscrimNo) Then
                GBL_SELROOM(NoRm).SelFlag = 0
                GBL_SELROOM(NoRm).SelFlagM = 0
                GBL_SELROOM(NoRm).ACFlagM = 0
            End If
        End If

LabelExit:

        AcuAct = mssStatus
        GBLDebugTrace.ZZExit("AcuAct " & mssStatus)

    End Function

    ''' <summary>
    ''' Attaches the room to the current ACU or DCU system and its FCUs. It builds FCUDATA from
    ''' defaults or from the room's existing FCU records, runs AceMInpRoom, and on status 1 deletes
    ''' the old system's equipment and writes the room, SDU flags and unit records. LastCond returns
    ''' the end status so the caller can tell whether the input was cancelled.
    ''' </summary>
    Private Function AcuFcu(ByRef itype As Short, ByRef NoRm As Short, ByRef RecNoA As Short, ByRef LastCond As Short) As Short

        Const mcssName As String = "AcuFcu"

        Dim FCUDATABUFF As typAcf.FCUConditionRec
        Dim msgbox As Short
        Dim RecNoR As Short
        Dim RoomHoui(5) As Short
        Dim Ffcu(5) As Short
        Dim houi(5) As Short
        Dim Status As Short
        Dim KKTD As Short
        Dim EndKeishi As Short
        Dim TemporaryFlag As Boolean
        Dim mssReturn As Short = 0
        Dim ax As Short
        Dim mPhsArea(4) As Single
        Dim mblIsSDU As Boolean = False

        ghsInitArea(mPhsArea)

        Dim mssStatus As Short = 0

        GBLDebugTrace.ZZEnt(mcssName)

        ' FCUDATABUFF holds FCUDATA(1) while FCURead overwrites the array, so that slot 1 can be
        ' restored afterwards.
        FCUDATABUFF.Initialize()

        RecNoR = GBL_SELROOM(NoRm).RecNo   '部屋マスタのレコード番号
        'ACU接続フラグ
        If GBL_KEITOU.Syukei = 20103 Then
            ' Slot 1 flag: 0 when the current system's Syukei is 20103, otherwise -1. Slots 2 to 5
            ' take the room's FCU1 to FCU4 values.
            RoomHoui(1) = 0
        Else
            RoomHoui(1) = -1
        End If
        RoomHoui(2) = ROOMDATA.ACN.FCU1
        RoomHoui(3) = ROOMDATA.ACN.FCU2
        RoomHoui(4) = ROOMDATA.ACN.FCU3
        RoomHoui(5) = ROOMDATA.ACN.FCU4
        '部屋にぶらさがっているFCUをしらべる        KK_FCUmaster・KK_ACUmasterリード使用
        mssReturn = SelRoomSub.FCURecGet(GBL_KEITOU.DiscrimNo, RecNoR, Ffcu, houi)
        ' Fills Ffcu with the record numbers of the FCUs on this room and houi with their
        ' directions for the current system.
        If mssReturn < 0 Then mssStatus = mssReturn : GoTo LabelExit
        'まだFCUの条件がない時は初期化する
        TemporaryFlag = False

        ' Three starting states are handled. An unconnected room gets defaults only; a room on
        ' another system gets defaults plus values from its old FCUs and reset zones; a room
        ' already on this system has its FCU records reread.
        If ROOMDATA.ACN.DiscrimNo = 0 Then
            IinitFCUDATA(FCUDATA, RoomRecNo:=RecNoR, RoomHoui:=RoomHoui)
            ' TemporaryFlag is passed to MInpRoom and is True only for Syukei 50101 or when
            ' gblIsSDU is set.
            If (GBL_KEITOU.Syukei = 50101 Or gblIsSDU) Then TemporaryFlag = True
        ElseIf ROOMDATA.ACN.DiscrimNo <> GBL_KEITOU.DiscrimNo Then
            IinitFCUDATA(FCUDATA, RoomRecNo:=RecNoR, RoomHoui:=RoomHoui)
            ' The group is the thousands digit of the old DiscrimNo, for example 2005\1000=2.
            ' Groups other than 1, 2 and 5 keep the defaults. ax is reused as a loop index inside
            ' the Case, which is allowed because Select Case evaluates it only once.
            ax = ROOMDATA.ACN.DiscrimNo \ 1000
            Select Case ax
                Case 1
                    ' For an old 1xxx group, slot 1 keeps its defaults while FCURead fills the
                    ' other slots. SetFirstFCUK then gives slot 1 the water temperatures and k
                    ' factors of the first FCU in use.
                    FCUDATABUFF = FCUDATA(1).Clone()
                    '部屋にぶらさがっているFCUの条件を読み、FCUDATA()に格納する
                    'K_FCUMAS.DiscrimNo=K_ROOM.DiscrimNo
                    'K_FCUMAS.RoomRecNo=I_ROOMから
                    '第三引数は元が読めないので初期化状態のまま
                    FCUDATA(1).DiscrimNo = ROOMDATA.ACN.DiscrimNo
                    ' FCURead looks up the old FCUs by slot 1's DiscrimNo and RoomRecNo, so those
                    ' two fields must be set first.
                    FCUDATA(1).RoomRecNo = RecNoR
                    mssReturn = FILFCU.FCURead(FCUDATA, Ffcu, houi)
                    If mssReturn < 0 Then mssStatus = mssReturn : GoTo LabelExit
                    FCUDATA(1) = FCUDATABUFF.Clone()

                    SetFirstFCUK(FCUDATA, houi)

                    For ax = 1 To 5
                        ' Every slot is moved to the current system so that FCUWrite stores them
                        ' under it.
                        FCUDATA(ax).DiscrimNo = GBL_KEITOU.DiscrimNo
                    Next ax

                ' Groups 2 and 5 do not save slot 1, so it keeps whatever FCURead placed there
                ' before SetFirstFCUK runs.
                Case 2, 5
                    FCUDATA(1).DiscrimNo = ROOMDATA.ACN.DiscrimNo
                    FCUDATA(1).RoomRecNo = RecNoR
                    mssReturn = FILFCU.FCURead(FCUDATA, Ffcu, houi)
                    If mssReturn < 0 Then mssStatus = mssReturn : GoTo LabelExit

                    SetFirstFCUK(FCUDATA, houi)

                    For ax = 1 To 5
                        FCUDATA(ax).DiscrimNo = GBL_KEITOU.DiscrimNo
                    Next ax

            End Select
            If (GBL_KEITOU.Syukei = 50101 Or gblIsSDU) Then TemporaryFlag = True

            'ゾーン情報初期化/方位情報初期化
            For mi As Short = 0 To 4    '23/02/28 VRF/HRF/FIX追加で#36
                ' Every zone that is in use is marked with UseNo 90, and unused zones (-1) are
                ' left as they are.
                If (ROOMZONE.Zone(mi).UseNo <> -1) Then ROOMZONE.Zone(mi).UseNo = 90
            Next

            'いくつかの系統は室自身をゾーン0に登録する
            ROOMZONE.Zone(0).Area = ROOMDATA.ROOM.MENSEKI
            ' Zone 0 takes the whole room area MENSEKI, and each zone with a direction restarts
            ' with area 0, PRShare 100, OAShare 0, its load taken from qro, and an unset
            ' SenteiFlag.
            ROOMZONE.Zone(0).PRShare = 0
            ROOMZONE.Zone(0).OAShare = 0
            ROOMZONE.Zone(0).Qr = ROOMZONE.Zone(0).qro

            ROOMZONE.SenteiFlag(0) = 0
            For ax = 1 To 4    '23/02/28 VRF/HRF/FIX追加で#36
                If ROOMZONE.Zone(ax).DirectNo > -1 Then
                    ROOMZONE.Zone(ax).Area = 0
                    ROOMZONE.Zone(ax).PRShare = 100
                    ROOMZONE.Zone(ax).OAShare = 0
                    ROOMZONE.Zone(ax).Qr = ROOMZONE.Zone(ax).qro
                    ROOMZONE.SenteiFlag(ax) = 0
                End If
            Next ax
        ElseIf ROOMDATA.ACN.DiscrimNo = GBL_KEITOU.DiscrimNo Then
            ' Same system: FCUDATA starts from defaults and FCURead then overlays the stored FCU
            ' conditions.
            IinitFCUDATA(FCUDATA, GBL_SELROOM(NoRm).RecNo, RoomHoui:=RoomHoui)
            mssReturn = FILFCU.FCURead(FCUDATA, Ffcu, houi)
            If mssReturn < 0 Then mssStatus = mssReturn : GoTo LabelExit
            SetFirstFCUK(FCUDATA, houi)
            If (GBL_KEITOU.Syukei = 50101 Or gblIsSDU) Then TemporaryFlag = True
        End If

        ' (Calc-1) Mod 3 + 1 maps Calc 1–3 to itself and 4–6 back onto 1–3; for example Calc=5
        ' gives 4 Mod 3 + 1 = 2. Calc=0 gives -1 Mod 3 + 1 = 0, because Mod keeps the sign of the
        ' dividend.
        For mi As Short = 0 To 4    '23/02/28 VRF/HRF/FIX追加で#36
            ROOMZONE.KeisanKubun(mi) = (ROOMDATA.ACN.Calc - 1) Mod 3 + 1
            FCUDATA(mi).KeisanKubun = ROOMZONE.KeisanKubun(mi)
        Next mi

        '部屋データをAcdatにコピーする'AC用フィールドはクリア
        AceMInpRoom.AcType = itype
        ' The required order is Set, MInpRoom, then Get; GetEndInpRoomStatus is read last and
        ' returned to the caller through LastCond.
        AceMInpRoom.SetACU_RoomData(ROOMDATA, ROOMZONE, FCUDATA)

        AceMInpRoom.MInpRoom(TemporaryFlag, mPhsArea)
        AceMInpRoom.GetACU_RoomData(ROOMDATA, ROOMZONE, FCUDATA)

        EndKeishi = AceMInpRoom.GetEndInpRoomStatus
        LastCond = EndKeishi
        ' Only status 1 saves; any other status falls through to the cancel branch below.
        If EndKeishi = 1 Then
            If ROOMDATA.ACN.DiscrimNo <> GBL_KEITOU.DiscrimNo Then
                'もとの機器全て削除
                mssReturn = DeleteMachineRecord(ROOMDATA.ACN.DiscrimNo, RecNoR)
                ' Old equipment is deleted before the room record changes, while
                ' ROOMDATA.ACN.DiscrimNo still holds the previous system number.
                If mssReturn < 0 Then mssStatus = mssReturn : GoTo LabelExit

                ' The SDU reset below is only armed when the room actually moved from another
                ' system.
                If gblIsSDU Then
                    mblIsSDU = True
                End If

                mssReturn = SelRoomSub.ResetOldKeitoFlag(ROOMDATA.ACN.DiscrimNo)
                If mssReturn < 0 Then mssStatus = mssReturn : GoTo LabelExit

                ' An old 5xxx group clears ventilation entry ACV(1) and an old 2xxx group clears
                ' ACV(0); other groups leave both entries as they are.
                ax = ROOMDATA.ACN.DiscrimNo \ 1000
                If ax = 5 Then  'DCU
                    ROOMDATA.ACV(1).qv = 0
                    ROOMDATA.ACV(1).VNum = 0
                    ROOMDATA.ACV(1).V1 = 0
                    ROOMDATA.ACV(1).Qrc = 0
                    ROOMDATA.ACV(1).dth = 0
                    ROOMDATA.ACV(1).Qrh = 0
                    ROOMDATA.ACV(1).Qr = 0
                End If
                If ax = 2 Then
                    ROOMDATA.ACV(0).qv = 0
                    ROOMDATA.ACV(0).VNum = 0
                    ROOMDATA.ACV(0).V1 = 0
                    ROOMDATA.ACV(0).Qrc = 0
                    ROOMDATA.ACV(0).dth = 0
                    ROOMDATA.ACV(0).Qrh = 0
                    ROOMDATA.ACV(0).Qr = 0
                End If

            End If
            '     ＲＯＯＭを更新する
            mssReturn = SelRoomSub.SetDiscrimNo(itype, NoRm, ROOMDATA)  'K_SELROOM.FLAG=101    KK_FCUmasterをリードしてK_SELROOM.DiscrimNoを更新
            '                                 ROOMDATAのI_ROOM.DiscrimNo=KEITOUINF.DiscrimNo
            '                                 K_SELROOM.FLAG=101
            If mssReturn < 0 Then mssStatus = mssReturn : GoTo LabelExit

            ' Mode 12 passes the edited ROOMDATA and ROOMZONE back for the room's record.
            mssReturn = SelRoomSub.RdWtRoom(1, 12, msgbox, GBL_SELROOM(NoRm).RecNo, ROOMDATA, ROOMZONE) '   SRmode=12
            If mssReturn < 0 Then mssStatus = mssReturn : GoTo LabelExit

            'SDU FLAG RESET
            If mblIsSDU Then
                ' GBL_KEITOU_SDUP.SenteiFlag is cleared before the status is checked, so the
                ' in-memory flag is already 0 even if the reset call fails.
                mssReturn = SelectSDUSub.gResetSDUSanteiFlg(GBL_KEITOU.ParentNo, -1, -1, -1)
                GBL_KEITOU_SDUP.SenteiFlag = 0
                If mssReturn < 0 Then mssStatus = mssReturn : GoTo LabelExit
            End If

            ' DCU_InpRoom sets gblIsDCU; on this path only DCUDATA is written. Otherwise the ACU
            ' record is written first and then the FCU records at the numbers in Ffcu.
            If gblIsDCU Then
                mssReturn = SelectDCUSub.DCUWrite(DCUDATA, RecNoA)
                If mssReturn < 0 Then mssStatus = mssReturn : GoTo LabelExit
            Else
                'ACUMASTERを更新する   KT_OMOYもかきむし    KK_ACUmaster
                mssReturn = SelectACUSub.ACUWrite(ACUDATA, RecNoA)
                If mssReturn < 0 Then mssStatus = mssReturn : GoTo LabelExit
                'FCUMASTERを更新する   KT_OMOYもかきむし
                mssReturn = FILFCU.FCUWrite(FCUDATA, Ffcu)
                If mssReturn < 0 Then mssStatus = mssReturn : GoTo LabelExit
            End If
            If (mssReturn >= 0) Then
                GBL_SELROOM(NoRm).ROOMS = ROOMDATA.ROOM.Kai
                GBL_SELROOM(NoRm).ROOMM = ROOMDATA.ROOM.Kigou
                GBL_SELROOM(NoRm).ROOM = ROOMDATA.ROOM.Meisyou
            End If
        Else
            ' On cancel, a room that had not yet been on this system has its selection flags
            ' cleared.
            If ROOMDATA.ACN.DiscrimNo <> GBL_KEITOU.DiscrimNo Then
                GBL_SELROOM(NoRm).SelFlag = 0
                GBL_SELROOM(NoRm).SelFlagM = 0
                GBL_SELROOM(NoRm).ACFlagM = 0
            End If
        End If

LabelExit:

        AcuFcu = mssStatus
        GBLDebugTrace.ZZExit("AcuFcu " & mssStatus)
    End Function

    ''' <summary>
    ''' Called when the room at index NoRm of GBL_SELROOM, shown on row NoRow, is picked. It loads
    ''' the room, chooses the FCU-style or ACT-style handler, and refreshes the row and the room
    ''' list unless the handler returns LastCond -1.
    ''' </summary>
    Public Function SelectedRoomACU(ByRef NoRm As Short, ByRef NoRow As Short) As Short

        Const mcssName As String = "SelectedRoomACU"

        Dim msgbox As Short
        Dim ACTDISNO As Short
        Dim mssReturn As Short = 0
        Dim mssStatus As Short = 0
        Dim LastCond As Short

        GBLDebugTrace.ZZEnt(mcssName)

        ' Mode 11 is the only source of ROOMDATA and ROOMZONE before they are examined below.
        mssReturn = SelRoomSub.RdWtRoom(1, 11, msgbox, GBL_SELROOM(NoRm).RecNo, ROOMDATA, ROOMZONE)
        If mssReturn < 0 Then mssStatus = mssReturn : GoTo LabelExit

        ' Under GBL_CHAINFLAG 104 an ACU record is looked up only for rooms in a 2xxx group; any
        ' other room gets RecNoA -1, which makes AcuAct release the room.
        If (GBL_CHAINFLAG = 104) Then
            If ROOMDATA.ACN.DiscrimNo \ 1000 = 2 Then
                mssReturn = SelRoomSub.ACURecGetChk(ROOMDATA.ACN.DiscrimNo, RecNoA)
                If mssReturn < 0 Then mssStatus = mssReturn : GoTo LabelExit
            Else
                RecNoA = -1
            End If
        End If

        'ひとつ選択の時))   無条件でfcuへ
        If (GBL_CHAINFLAG = 102 And GBL_SELROOM(NoRm).SelFlagM = 0) _
            Or (GBL_CHAINFLAG = 105) _
            Then
            ' The conditions are tested in this order, so under flag 102 a room with SelFlagM 0
            ' goes to AcuFcu even if ACFlagM is 4. The form is hidden only on the AcuFcu route.
            ' Combinations that match neither branch skip straight to the refresh.
            frmMSelRoom.Hide()
            mssReturn = AcuFcu(itype, NoRm, RecNoA, LastCond)
            If mssReturn < 0 Then mssStatus = mssReturn : GoTo LabelExit

            ' LastCond -1 skips the row refresh and the list redisplay.
            If LastCond = -1 Then
                GoTo LabelExit
            End If

        ElseIf (GBL_CHAINFLAG = 104) _
            Or (GBL_CHAINFLAG = 102 And GBL_SELROOM(NoRm).ACFlagM = 4) Then
            mssReturn = AcuAct(itype, NoRm, RecNoA, LastCond)
            If mssReturn < 0 Then mssStatus = mssReturn : GoTo LabelExit

            If LastCond = -1 Then
                GoTo LabelExit
            End If

        End If

        frmMSelRoom.PutDispRoomData(NoRm, NoRow)

        frmMSelRoom.SetGoAC_Button()

        ' SelRoomShow receives 0 here, whereas the entry routines pass itype.
        msgbox = 0

        SelRoomSub.SelRoomShow(msgbox)

LabelExit:

        SelectedRoomACU = mssStatus
        GBLDebugTrace.ZZExit("SelectedRoomACU " & mssStatus)

    End Function

    ''' <summary>
    ''' FCU-only version of the room handler. It uses the module-level RecNoF, houi and RoomHoui,
    ''' always sets slot 1's flag to 0, and always writes the FCU records when AceMInpRoom ends with
    ''' status 1. The button state and the list are refreshed whether the input was confirmed or
    ''' cancelled, but not after an error.
    ''' </summary>
    Public Function SelectedRoomFCU(ByRef NoRm As Short, ByRef NoRow As Short) As Short

        Const mcssName As String = "SelectedRoomFCU"

        Dim FCUDATABUFF As typAcf.FCUConditionRec
        Dim msgbox As Short
        Dim RecNoR As Short
        Dim mi As Short
        Dim Status As Short
        Dim KKTD As Short
        Dim EndKeisan As Short
        Dim mssReturn As Short = 0
        Dim ax As Short
        Dim mlCVS As Boolean
        Dim mPhsArea(4) As Single
        Dim mblIsSDU As Boolean = False

        ghsInitArea(mPhsArea)

        Dim mssStatus As Short = 0

        GBLDebugTrace.ZZEnt(mcssName)

        FCUDATABUFF.Initialize()

        mssReturn = SelRoomSub.RdWtRoom(1, 11, msgbox, GBL_SELROOM(NoRm).RecNo, ROOMDATA, ROOMZONE)  'SRmode=11
        If mssReturn < 0 Then mssStatus = mssReturn : GoTo LabelExit

        RecNoR = GBL_SELROOM(NoRm).RecNo      '部屋マスタのレコード番号

        'ＡＣＵ接続フラグ
        RoomHoui(1) = 0
        RoomHoui(2) = ROOMDATA.ACN.FCU1
        RoomHoui(3) = ROOMDATA.ACN.FCU2
        RoomHoui(4) = ROOMDATA.ACN.FCU3
        RoomHoui(5) = ROOMDATA.ACN.FCU4
        '部屋にぶらさがっているFCUをしらべる        KK_FCUmaster・KK_ACUmasterリード使用
        mssReturn = SelRoomSub.FCURecGet(GBL_KEITOU.DiscrimNo, RecNoR, RecNoF, houi)             'FCU_houi(.)にFCUの方位をいれる
        ' Fills RecNoF with the record numbers of this room's FCUs and houi with their directions,
        ' as later used by FCURead and FCUWrite.
        If mssReturn < 0 Then mssStatus = mssReturn : GoTo LabelExit

        'まだFCUの条件がない時は初期化する
        If ROOMDATA.ACN.DiscrimNo = 0 Then       'DiscrimNo=0の時   FCUが一つもぶら下がっていない
            ' DiscrimNo 0 means the room has no system yet, so only defaults are used.
            IinitFCUDATA(FCUDATA, RoomRecNo:=RecNoR, RoomHoui:=RoomHoui)

        ElseIf ROOMDATA.ACN.DiscrimNo <> GBL_KEITOU.DiscrimNo Then '選択された系統と異なる
            ' For a room on another system, how FCUDATA is filled depends on the thousands digit
            ' of its old DiscrimNo. Groups other than 1, 2 and 5 keep the defaults.
            IinitFCUDATA(FCUDATA, RoomRecNo:=RecNoR, RoomHoui:=RoomHoui)               '初期化

            Select Case (ROOMDATA.ACN.DiscrimNo \ 1000)
                'DiscrimNo1000の位で系統グループを判別
                Case 1   'もとの系統がＦＣＵ系統の時   KK_FCUmaster・KK_ACUmasterリードして変数にいれる
                    ' Old group 1: the old FCU conditions are taken over as they are, including
                    ' slot 1, and only their DiscrimNo is switched.
                    FCUDATA(1).DiscrimNo = ROOMDATA.ACN.DiscrimNo
                    FCUDATA(1).RoomRecNo = RecNoR

                    mssReturn = FILFCU.FCURead(FCUDATA, RecNoF, houi)    'FCUDATA
                    If mssReturn < 0 Then mssStatus = mssReturn : GoTo LabelExit
                    For mi = 1 To 5
                        FCUDATA(mi).DiscrimNo = GBL_KEITOU.DiscrimNo
                    Next mi

                ' Old group 2: slot 1 keeps its defaults except for tcw, tww, k4 and k5, which
                ' come from the first slot between 2 and 5 whose direction is not -1, the same
                ' rule as SetFirstFCUK.
                Case 2   'もとの系統がＡＣＵ系統の時
                    FCUDATABUFF = FCUDATA(1).Clone()

                    '部屋にぶら下がっているFCUを読む        KK_FCUmaster・KK_ACUmaster
                    FCUDATA(1).DiscrimNo = ROOMDATA.ACN.DiscrimNo
                    FCUDATA(1).RoomRecNo = RecNoR
                    mssReturn = FILFCU.FCURead(FCUDATA, RecNoF, houi)     'FCUDATA
                    If mssReturn < 0 Then mssStatus = mssReturn : GoTo LabelExit

                    FCUDATA(1) = FCUDATABUFF.Clone()
                    For mi = 2 To 5
                        If houi(mi) <> -1 Then
                            FCUDATA(1).tcw = FCUDATA(mi).tcw
                            FCUDATA(1).tww = FCUDATA(mi).tww
                            FCUDATA(1).k4 = FCUDATA(mi).k4
                            FCUDATA(1).k5 = FCUDATA(mi).k5
                            Exit For
                        End If
                    Next mi
                    For mi = 1 To 5
                        FCUDATA(mi).DiscrimNo = GBL_KEITOU.DiscrimNo
                    Next mi

                ' Old group 5: no FCUs are read; only ventilation entry ACV(1) is cleared.
                Case 5    'もとの系統がDCU系統の時
                    ROOMDATA.ACV(1).qv = 0
                    ROOMDATA.ACV(1).VNum = 0
                    ROOMDATA.ACV(1).V1 = 0
                    ROOMDATA.ACV(1).Qrc = 0
                    ROOMDATA.ACV(1).dth = 0
                    ROOMDATA.ACV(1).Qrh = 0
                    ROOMDATA.ACV(1).Qr = 0
            End Select
            ' Zones are reset in the same way as in AcuFcu: used zones are marked 90, zone 0 takes
            ' the room area, and zones with a direction start with zero area and PRShare 100.
            For mi = 0 To 4    '23/02/28 VRF/HRF/FIX追加で#36
                If (ROOMZONE.Zone(mi).UseNo <> -1) Then ROOMZONE.Zone(mi).UseNo = 90
            Next mi

            'いくつかの系統は室自身をゾーン０に登録すると処理する

            ROOMZONE.Zone(0).Area = ROOMDATA.ROOM.MENSEKI
            ROOMZONE.Zone(0).PRShare = 0
            ROOMZONE.Zone(0).OAShare = 0
            ROOMZONE.Zone(0).Qr = ROOMZONE.Zone(0).qro
            ROOMZONE.SenteiFlag(0) = 0
            For mi = 1 To 4    '23/02/28 VRF/HRF/FIX追加で#36
                If (ROOMZONE.Zone(mi).DirectNo > -1) Then
                    ROOMZONE.Zone(mi).Area = 0
                    ROOMZONE.Zone(mi).PRShare = 100
                    ROOMZONE.Zone(mi).OAShare = 0
                    ROOMZONE.Zone(mi).Qr = ROOMZONE.Zone(mi).qro
                    ROOMZONE.SenteiFlag(mi) = 0
                End If
            Next mi

            ' mlCVS, the first argument to MInpRoom, is True when the old system's record has
            ' Syukei 20103, and False when it has another Syukei or cannot be found.
            mlCVS = gblCheckIfKeitouIs20103(ROOMDATA.ACN.DiscrimNo)

        ElseIf ROOMDATA.ACN.DiscrimNo = GBL_KEITOU.DiscrimNo Then
            ' Same system: defaults are overlaid with the stored FCU conditions.
            IinitFCUDATA(FCUDATA, GBL_SELROOM(NoRm).RecNo, RoomHoui:=RoomHoui)
            mssReturn = FILFCU.FCURead(FCUDATA, RecNoF, houi)
            If mssReturn < 0 Then mssStatus = mssReturn : GoTo LabelExit
        End If

        '20090317
        If gblIsSDU Then
            ' gblIsSDU forces the first MInpRoom argument to True whatever the earlier checks
            ' gave.
            mlCVS = True
        End If

        For mi = 0 To 4    '23/02/28 VRF/HRF/FIX追加で#36
            ROOMZONE.KeisanKubun(mi) = (ROOMDATA.ACN.Calc - 1) Mod 3 + 1
            FCUDATA(mi).KeisanKubun = ROOMZONE.KeisanKubun(mi)
        Next mi

        '入力条件
        '部屋データをAcdatにコピーする'AC用フィールドはクリア
        AceMInpRoom.AcType = itype
        AceMInpRoom.SetACU_RoomData(ROOMDATA, ROOMZONE, FCUDATA)

        AceMInpRoom.MInpRoom(mlCVS, mPhsArea)
        AceMInpRoom.GetACU_RoomData(ROOMDATA, ROOMZONE, FCUDATA)

        EndKeisan = AceMInpRoom.GetEndInpRoomStatus

        ' Status 1 commits. Old equipment is removed by group: FCU records for groups 1 and 2,
        ' room and 0-keyed ACP records for group 3, and the ACV(1) fields for group 5.
        If EndKeisan = 1 Then   'EndKeiSang=1なら計算実行
            If ROOMDATA.ACN.DiscrimNo <> GBL_KEITOU.DiscrimNo Then
                Select Case (ROOMDATA.ACN.DiscrimNo \ 1000)
                    Case 1, 2
                        '部屋にぶらさがっているFCUを削除        KK_FCUmaster
                        mssReturn = SelRoomSub.FCUDelete(ROOMDATA.ACN.DiscrimNo, RecNoR)
                        If mssReturn < 0 Then mssStatus = mssReturn : GoTo LabelExit
                    Case 3     'VRF 23/03/17 VRF/HRF/FIX
                        mssReturn = SelRoomSub.ACPDelete(ROOMDATA.ACN.DiscrimNo, RecNoR)
                        If mssReturn < 0 Then mssStatus = mssReturn : GoTo LabelExit
                        mssReturn = SelRoomSub.ACPDelete(ROOMDATA.ACN.DiscrimNo, 0)
                        If mssReturn < 0 Then mssStatus = mssReturn : GoTo LabelExit
                    Case 5
                        ROOMDATA.ACV(1).qv = 0
                        ROOMDATA.ACV(1).VNum = 0
                        ROOMDATA.ACV(1).V1 = 0
                        ROOMDATA.ACV(1).Qrc = 0
                        ROOMDATA.ACV(1).dth = 0
                        ROOMDATA.ACV(1).Qrh = 0
                        ROOMDATA.ACV(1).Qr = 0
                End Select
                If gblIsSDU Then
                    mblIsSDU = True
                End If
                mssReturn = SelRoomSub.ResetOldKeitoFlag(ROOMDATA.ACN.DiscrimNo)
                If mssReturn < 0 Then mssStatus = mssReturn : GoTo LabelExit
            End If
            ' SetDiscrimNo runs before the mode-12 write so that the saved room carries the
            ' current system number.
            mssReturn = SelRoomSub.SetDiscrimNo(itype, NoRm, ROOMDATA)    'K_SELROOM.FLAG=101    KK_FCUmasterをリードしてK_SELROOM.DiscrimNoを更新'                             ROOMDATAのI_ROOM.DiscrimNo=KEITOUINF.DiscrimNo'                             K_SELROOM.FLAG=101
            If mssReturn < 0 Then mssStatus = mssReturn : GoTo LabelExit
            mssReturn = SelRoomSub.RdWtRoom(1, 12, msgbox, GBL_SELROOM(NoRm).RecNo, ROOMDATA, ROOMZONE) '   SRmode=12
            If mssReturn < 0 Then mssStatus = mssReturn : GoTo LabelExit

            'SDU FLAG RESET
            If mblIsSDU Then
                mssReturn = SelectSDUSub.gResetSDUSanteiFlg(GBL_KEITOU.ParentNo, -1, -1, -1)
                GBL_KEITOU_SDUP.SenteiFlag = 0
                If mssReturn < 0 Then mssStatus = mssReturn : GoTo LabelExit
            End If

            ' FCU records are written whether the room was new, moved or unchanged; RecNoF
            ' supplies the record numbers to reuse.
            mssReturn = FILFCU.FCUWrite(FCUDATA, RecNoF)     'FCUMASTERを更新する   KT_OMOYもかきむし
            If mssReturn < 0 Then mssStatus = mssReturn : GoTo LabelExit

            GBL_SELROOM(NoRm).ROOMS = ROOMDATA.ROOM.Kai
            GBL_SELROOM(NoRm).ROOMM = ROOMDATA.ROOM.Kigou
            GBL_SELROOM(NoRm).ROOM = ROOMDATA.ROOM.Meisyou
            frmMSelRoom.PutDispRoomData(NoRm, NoRow)
        Else
            ' Only SelFlag is cleared on cancel here, whereas the ACU handler also clears SelFlagM
            ' and ACFlagM.
            If ROOMDATA.ACN.DiscrimNo <> GBL_KEITOU.DiscrimNo Then
                GBL_SELROOM(NoRm).SelFlag = 0
            End If
        End If
        frmMSelRoom.SetGoAC_Button()

        msgbox = 0
        SelRoomSub.SelRoomShow(msgbox)

LabelExit:

        SelectedRoomFCU = mssStatus
        GBLDebugTrace.ZZExit("SelectedRoomFCU " & mssStatus)
    End Function

    ''' <summary>
    ''' Gives slots 1 to 5 default FCU conditions for the current system and room, and leaves slot 0
    ''' untouched. Each slot's houi comes from RoomHoui at the same index, so slot 1 gets the 0/-1
    ''' flag and slots 2 to 5 get the room's FCU1 to FCU4 values.
    ''' </summary>
    Private Sub IinitFCUDATA(ByRef FCUDATA() As typAcf.FCUConditionRec, ByRef RoomRecNo As Short, ByRef RoomHoui() As Short)
        Dim mi As Short

        For mi = 1 To 5
            FCUDATA(mi).DiscrimNo = GBL_KEITOU.DiscrimNo
            FCUDATA(mi).RoomRecNo = RoomRecNo
            FCUDATA(mi).n = 1
            FCUDATA(mi).Kata = 1
            FCUDATA(mi).ChyouseiNo = 1
            FCUDATA(mi).WaterCal = 1               '1 : 不要　ゼロクリアされていた
            FCUDATA(mi).Kataban = ""
            FCUDATA(mi).Suiryou = 0
            FCUDATA(mi).Sonshitsu = 0
            FCUDATA(mi).fanspeed = 1
            FCUDATA(mi).tcw = 7
            FCUDATA(mi).tww = 55
            FCUDATA(mi).k4 = 1.05
            FCUDATA(mi).k5 = 1.05

            FCUDATA(mi).houi = RoomHoui(mi)

        Next mi
    End Sub

    ''' <summary>
    ''' Copies tcw, tww, k4 and k5 into slot 1 from the first slot between 2 and 5 whose direction
    ''' is not -1. Example: if houi(2)=-1 and houi(3)=3, slot 3 is used; if every direction is -1,
    ''' slot 1 is left unchanged.
    ''' </summary>
    Private Sub SetFirstFCUK(ByRef FCUDATA() As typAcf.FCUConditionRec, ByRef houi() As Short)
        Dim mi As Short = 0

        For mi = 2 To 5
            If houi(mi) <> -1 Then
                FCUDATA(1).tcw = FCUDATA(mi).tcw
                FCUDATA(1).tww = FCUDATA(mi).tww
                FCUDATA(1).k4 = FCUDATA(mi).k4
                FCUDATA(1).k5 = FCUDATA(mi).k5
                Exit For
            End If
        Next mi
    End Sub

    ''' <summary>
    ''' Removes a room's equipment according to the thousands digit of DiscrimNo. Groups 1 and 2
    ''' delete the room's FCU records, and group 3 deletes ACP records keyed by the room and then by
    ''' 0. Any other group, including 0 for an unconnected room, deletes nothing and returns 0.
    ''' </summary>
    Private Function DeleteMachineRecord(ByRef DiscrimNo As Short, ByRef RoomRecNo As Short) As Short

        Const mcssName As String = "DeleteMachineRecord"

        Dim mssReturn As Short = 0
        Dim mssStatus As Short = 0

        GBLDebugTrace.ZZEnt(mcssName)

        Select Case (DiscrimNo \ 1000)
            Case 1, 2
                '部屋にぶら下がっているFCUを一旦すべて消去するＫＫ_ＦＣＵｍａｓｔｅｒ
                mssReturn = SelRoomSub.FCUDelete(DiscrimNo, RoomRecNo)
                If mssReturn < 0 Then mssStatus = mssReturn : GoTo LabelExit

            Case 3    '23/02/28 VRF/HRF/FIX, 23/03/17 VRF/HRF/FIX
                mssReturn = SelRoomSub.ACPDelete(DiscrimNo, RoomRecNo)
                If mssReturn < 0 Then mssStatus = mssReturn : GoTo LabelExit

                ' The second delete is skipped if the first one fails.
                mssReturn = SelRoomSub.ACPDelete(DiscrimNo, 0)
                If mssReturn < 0 Then mssStatus = mssReturn : GoTo LabelExit

        End Select

LabelExit:

        DeleteMachineRecord = mssStatus
        GBLDebugTrace.ZZExit("DeleteMachineRecord " & mssStatus)
    End Function

    ''' <summary>
    ''' Resets ROOMDATA, ROOMZONE and FCUDATA slots 1 to 5 only. FCUDATA(0), the unit records, the
    ''' record numbers and itype keep their values.
    ''' </summary>
    Private Sub StructInitialize()

        Const mcssName As String = "StructInitialize"

        Dim mi As Short

        GBLDebugTrace.ZZEnt(mcssName)

        Call ROOMDATA.Initialize()
        Call ROOMZONE.Initialize()
        For mi = 1 To UBound(FCUDATA)
            FCUDATA(mi).Initialize()
        Next

        GBLDebugTrace.ZZExit(mcssName)

    End Sub
    ''' <summary>
    ''' Splits the room area MENSEKI across zones 1 to 4 whose DirectNo is not -1. Every zone gets
    ''' the average cut down to one decimal; the first zone also takes the remainder, and the last
    ''' takes whatever is left. Example: area 100 and 3 zones give an average of 33.3 and a
    ''' remainder of 0.1, so about 33.4, 33.3 and 33.3.
    ''' </summary>
    Private Sub mDistributeAreaToFCU(ByVal ROOMDATA As typAcr.RoomConditionRec, ByVal ROOMZONE As typAcz.RoomZoneRec, _
                                     ByRef phsArea() As Single)
        Const mcssName As String = "mMoveFukaToGaihi"

        Dim mi As Short

        Dim mssFirstAreaCalced As Single     'ゾーンが複数ある時の先頭ゾーンの面積

        Dim msngOriginalRoomArea As Single    '部屋１の面積
        Dim msngAreaAvarage As Single 'ゾーンに配分する平均の面積(トータル面積の平均)
        Dim msngAreaRest As Single    'ゾーンに配分する平均の面積に含まれる端数
        Dim msngAreaRemained As Single    'ゾーンに配分済みの面積
        Dim ms As Short

        GBLDebugTrace.ZZEnt(mcssName)

        ' phsArea is reset first, so when no zone has a direction the routine exits with every
        ' entry reset.
        Call ghsInitArea(phsArea)

        msngOriginalRoomArea = ROOMDATA.ROOM.MENSEKI                  'トータル面積
        msngAreaRemained = msngOriginalRoomArea                            '残り

        ms = 0
        For mi = 1 To 4    '23/02/28 VRF/HRF/FIX追加で#36
            If ROOMZONE.Zone(mi).DirectNo <> -1 Then ms = ms + 1
        Next mi
        If ms < 1 Then
            Exit Sub
        End If
        'トータル面積をゾーン数で均等に割る
        msngAreaAvarage = CSng(Floor((msngOriginalRoomArea / ms + 0.0001) * 10) / 10)               '平均
        ' The 0.0001 added before Floor keeps values that are just below a tenth from being cut
        ' down one step. The remainder is whatever the rounded average times the count leaves of
        ' the area.
        msngAreaRest = msngOriginalRoomArea - msngAreaAvarage * ms   '端数

        phsArea(1) = CSng(Val(Strf_.strform(msngAreaAvarage + msngAreaRest, 6, 1)))
        msngAreaRemained = msngAreaRemained - phsArea(1)
        ' For 2 zones this loop does not run; for 1 zone phsArea(1) alone receives the whole area,
        ' because the average plus the remainder equals the area.
        For mi = 2 To ms - 1
            phsArea(mi) = CSng(Val(Strf_.strform(msngAreaAvarage, 6, 1)))
            msngAreaRemained = msngAreaRemained - msngAreaAvarage
        Next mi
        If ms > 1 Then
            phsArea(ms) = msngAreaRemained
        End If

        GBLDebugTrace.ZZExit(mcssName)

    End Sub
    ''' <summary>
    ''' Arrays are reference types, so even when passed ByVal these element writes reach the
    ''' caller's array, and every element from 0 to UBound is reset.
    ''' </summary>
    Public Sub ghsInitArea(ByVal phsArea() As Single)
        Dim mi As Short
        For mi = 0 To UBound(phsArea)
            phsArea(mi) = CSng(Val(Strf_.strform("0.0", 6, 1)))
        Next mi
    End Sub

    ''' <summary>
    ''' Returns True only when the system record for piDiscrimNo is found and its Syukei is 20103. A
    ''' missing record or a file that fails to open gives False, while a file error raises an
    ''' exception to the caller.
    ''' </summary>
    Public Function gblCheckIfKeitouIs20103(ByVal piDiscrimNo As Short) As Boolean

        Const mcssName As String = "mMoveFukaToACU_20103Room"

        Dim rKeitouInf As typAck.KeitouInformRec

        GBLDebugTrace.ZZEnt(mcssName)

        gblCheckIfKeitouIs20103 = False

        If (mtGetKeitouInfByDiscrimNo(rKeitouInf, piDiscrimNo) = 0) Then
            If rKeitouInf.Syukei = 20103 Then
                gblCheckIfKeitouIs20103 = True
            End If
        End If

        GBLDebugTrace.ZZExit(mcssName)

    End Function

    ''' <summary>
    ''' Scans the work-directory .KEI file record by record and copies the first record whose
    ''' DiscrimNo matches into ptKeitouInf. Returns 0 when found, 1 when not found and -1 when the
    ''' file cannot be opened; ptKeitouInf is left unchanged unless the result is 0.
    ''' </summary>
    Public Function mtGetKeitouInfByDiscrimNo(ByRef ptKeitouInf As typAck.KeitouInformRec, _
                                               ByVal piDiscrimNo As Short) As Short

        Dim mtKeitouInf As typAck.KeitouInformRec  '系統情報レコード
        Dim iKeitouFileNo As Short
        Dim mssReturn As Short = 1
        Dim mlngRecCnt As Short    'レコード数
        Dim mlngCntr As Short

        On Error GoTo LabelError
        GBLDebugTrace.ZZEnt("mtGetKeitouInfByDiscrimNo")
        ' Random access with the record length set to Len(mtKeitouInf) lets FileGet address
        ' records by 1-based number; the record count is the file length divided by that size, so
        ' trailing partial bytes are ignored.
        iKeitouFileNo = FILOPEN.FileOpenMan(gblAce.GBL_WorkingDirectory & ".KEI", "RAND_RW", Len(mtKeitouInf))
        If iKeitouFileNo < 0 Then
            mssReturn = -1
            GoTo LabelExit
        End If
        'レコード数求める
        mlngRecCnt = LOF(iKeitouFileNo) \ Len(mtKeitouInf)
        'データを読み込む（ランダムアクセスモード）
        For mlngCntr = 1 To mlngRecCnt
            'データを読み込む（ランダムアクセスモード）
            FileGet(iKeitouFileNo, mtKeitouInf, mlngCntr)
            If (mtKeitouInf.DiscrimNo = piDiscrimNo) Then

                ptKeitouInf = mtKeitouInf
                mssReturn = 0

                Exit For
            End If
        Next

LabelExit:        'ファイルが開かれていればクローズ

        ' FileOpenMan returns a negative number on failure, and the file is closed only when a
        ' positive number was obtained.
        If iKeitouFileNo > 0 Then FileClose(iKeitouFileNo)

        mtGetKeitouInfByDiscrimNo = mssReturn

        GBLDebugTrace.ZZExit("mtGetKeitouInfByDiscrimNo")

        Exit Function

LabelError:    'ファイルが開かれていればクローズ

        If iKeitouFileNo > 0 Then FileClose(iKeitouFileNo)

        ' Err.Raise below rethrows with a file-specific message, so callers receive the exception
        ' rather than -2.
        mssReturn = -2
        mtGetKeitouInfByDiscrimNo = mssReturn
        'エラー表示
        Err.Description = FILOPEN.FileErrorMessage(Err.Number, "作業用ファイル KEI")
        Err.Raise(Err.Number, Err.Source, Err.Description)
        Exit Function
    End Function

    ''' <summary>
    ''' Works out the latent (plLH) and sensible (plSH) outdoor-air loads for a room. It builds a
    ''' temporary ACU record, works out the supply air differences, derives air state (4,1), scales
    ''' the outdoor-air amount OA by Area1/Area2 and applies it to the humidity and enthalpy
    ''' differences. Area2 must not be zero.
    ''' </summary>
    Public Sub gGetGaichokiFuka(ByRef KEITOUINF As typAck.KeitouInformRec, _
                                ByRef RCR As typAcr.RoomConditionRec, _
                                OA As Integer, _
                                Area1 As Single, Area2 As Single, ByRef plSH As Integer, ByRef plLH As Integer)

        Const mcssName As String = "gGetGaichokiFuka"

        Dim ACUIDATA As typAcu.ACUInformRec

        Dim msngDB As Single = 0.0
        Dim mMaxqn As Short
        Dim msngSupplyTEMP As Single, msngSupplyx As Single

        Dim mAirCond(10, 2) As typAcu.AirState

        Dim mi As Integer
        Dim mdblX1 As Single, mdblX1Round As Single, mdblX2 As Single
        Dim mlngLDT As Integer, mlngSDT As Integer
        Dim mdblSDT As Single
        Dim mdblh1 As Single, mdblh2 As Single
        Dim mdblLDTBuff As Single
        Dim mdblSDTBuff As Single

        GBLDebugTrace.ZZEnt(mcssName)

        '初期化
        Call Init_AceMUntForGaichoki(KEITOUINF, ACUIDATA, msngDB, mMaxqn)      '内部レコード初期化

        '冷房室内温湿度
        Call recalcACUForGaichoki(KEITOUINF, RCR, ACUIDATA, msngSupplyTEMP, msngSupplyx)

        '吹出し後の空気条件計算
        Call CalAirCondForGaichoki(KEITOUINF, RCR, ACUIDATA, mAirCond, mMaxqn, msngSupplyTEMP, msngSupplyx)


        ' The outdoor-air amount is scaled by the area ratio and rounded through Round.AROUND
        ' before being stored in the Integer mi.
        mi = Round.AROUND((OA * Area1) / Area2, 1)

        mdblX1 = RCR.RoomIn.RSX
        mdblX1Round = Round.AROUND(mAirCond(4, 1).X, 10000)
        mdblX2 = Round.AROUND(mdblX1Round - mdblX1, 10000)
        ' Latent part: a rounded humidity difference between state (4,1) and the room. Example
        ' before rounding: mi=250 and a difference of 0.0005 give 833*250*0.0005=104.125.
        mdblLDTBuff = 833 * mi * mdblX2

        plLH = Round.AROUND(mdblLDTBuff, 1)

        mdblh1 = RCR.RoomIn.rsh
        mdblh2 = Round.AROUND(mAirCond(4, 1).h, 10)
        mdblSDTBuff = Round.AROUND(mdblh2 - mdblh1, 10)

        ' GaikifukaFlag 1 multiplies by 0.33, any other value divides by 3. Example: mi=250 and an
        ' enthalpy difference of 3.0 give 247.5 or 250.
        If gblAce.GBL_Bukken.GaikifukaFlag = 1 Then
            mdblSDT = (CDbl(0.33) * mi * mdblSDTBuff)
        Else
            mdblSDT = CDbl(mi * mdblSDTBuff) / 3
        End If
        mlngSDT = Round.AROUND(mdblSDT, 1)

        ' Sensible load is the enthalpy-based total less the latent part. Rounding is applied to
        ' the magnitude and the sign is then restored, so a negative difference rounds to the same
        ' size as a positive one.
        If (mdblSDT - mdblLDTBuff > 0) Then
            plSH = Round.AROUND(mdblSDT - mdblLDTBuff, 1)
        Else
            plSH = Round.AROUND(Math.Abs(mdblSDT - mdblLDTBuff), 1) * -1
        End If

        GBLDebugTrace.ZZExit(mcssName)

    End Sub

    ''' <summary>
    ''' Sets up the temporary ACU record and the design conditions. DB receives the largest of
    ''' soDB(0) to soDB(3) and Maxqn its 1-based position; because the test is strict, ties keep the
    ''' earlier entry. Example: 30, 33, 33, 31 give DB=33 and Maxqn=2. Always returns 0.
    ''' </summary>
    Private Function Init_AceMUntForGaichoki(ByRef KEITOUINF As typAck.KeitouInformRec, _
                                      ByRef ACUIDATA As typAcu.ACUInformRec, _
                                      ByRef DB As Single, _
                                      ByRef Maxqn As Short) As Short

        Const mcssName As String = "Init_AceMUntForGaichoki"

        Dim mssReturn As Short = 0
        Dim mi As Short

        GBLDebugTrace.ZZEnt(mcssName)

        Call InitACUrecForGaichoki(KEITOUINF, ACUIDATA)             '内部レコード初期化

        ' ONDGET loads Gbl_OND before soDB is read.
        Call FILOND.ONDGET()

        DB = Gbl_OND.Gbl_Mech_PlanCondMan.soDB(0)
        Maxqn = 1
        For mi = 1 To 4
            If DB < Gbl_OND.Gbl_Mech_PlanCondMan.soDB(mi - 1) Then
                DB = Gbl_OND.Gbl_Mech_PlanCondMan.soDB(mi - 1)
                Maxqn = mi
            End If
        Next

        GBLDebugTrace.ZZExit("recalcACUForGaichoki")

        Init_AceMUntForGaichoki = mssReturn

    End Function

    ''' <summary>
    ''' Fills the temporary ACU record with fixed defaults. Syurui is the last two digits of Syukei,
    ''' so 20103 gives 3.
    ''' </summary>
    Private Sub InitACUrecForGaichoki(ByRef KEITOUINF As typAck.KeitouInformRec, _
                               ByRef ACUIDATA As typAcu.ACUInformRec)

        ACUIDATA.Initialize()

        ACUIDATA.DiscrimNo = KEITOUINF.DiscrimNo
        ACUIDATA.Syurui = KEITOUINF.Syukei Mod 100

        '外気条件
        ACUIDATA.Ventirate.OArev = 0
        ' With KouritsuC 0, the heat-recovery prefix in recalcACUForGaichoki is never added for
        ' this record.
        ACUIDATA.Ventirate.KouritsuC = 0
        ACUIDATA.Ventirate.KouritsuH = 0
        ACUIDATA.Ventirate.KashiKou = 1
        ACUIDATA.Ventirate.Kashitsu = 1
        ACUIDATA.Ventirate.dtc2 = 14

        'ACU-T・RH条件
        ACUIDATA.Capacity.cK4 = 1.05
        ACUIDATA.Capacity.hK4 = 1.05
        ACUIDATA.Capacity.tcw = 7
        ACUIDATA.Capacity.tww = 55
        ACUIDATA.Capacity.dtwc = 5
        ACUIDATA.Capacity.dtwh = 5

        'RHKotei(0：なし、1：あり)
        ACUIDATA.Ventirate.RHKotei = 0

        ' KaisuSeigen is 1 for SDU mode, for a Syukei ending in 03, or when
        ' typAck.gblIsPacGaichoKi accepts the system.
        If (gblIsSDU Or _
            (KEITOUINF.Syukei Mod 100) = 3 Or typAck.gblIsPacGaichoKi(KEITOUINF)) Then                      '23/02/28 VRF/HRF/FIX追加で#36
            ACUIDATA.Ventirate.KaisuSeigen = 1
        Else
            ACUIDATA.Ventirate.KaisuSeigen = 0
        End If

        ACUIDATA.AirPicture.CRH = 90.0    '90.0 固定値
        ' This overrides the value 1 set above, so the record ends up with KashiKou 0.
        ACUIDATA.Ventirate.KashiKou = 0  'Release時のエラー回避

    End Sub

    ''' <summary>
    ''' Returns the cooling supply temperature difference in dtcr and the humidity difference in
    ''' dxc. It picks the equal-enthalpy or SHF method from GaikiYusen and falls back to CalSAINETSU
    ''' when the difference is out of range. It also records in FormC which case was taken.
    ''' </summary>
    Private Sub recalcACUForGaichoki(ByRef KEITOUINF As typAck.KeitouInformRec, _
                              ByRef RCR As typAcr.RoomConditionRec, _
                              ByRef ACUIDATA As typAcu.ACUInformRec, _
                              ByRef dtcr As Single, ByRef dxc As Single)

        Const mcssName As String = "recalcACUForGaichoki"

        Dim dtsr As Single
        Dim dtc As Single, dxSHF As Single, xsr As Single
        Dim FormC As Short
        Dim rsdb As Single, RSX As Single, XC As Single
        Dim CRH As Single
        Dim tdb As Single, x1 As Single, h1 As Single, tc As Single, h3 As Single
        Dim m As Short

        GBLDebugTrace.ZZEnt(mcssName)

        dtcr = 0 : dxc = 0

        ' Fixed relative humidity of 90 and factor 1.0 are used for every call.
        CRH = 90.0          '90.0 '固定値
        XC = 1.0
        rsdb = RCR.RoomIn.RSDB
        RSX = RCR.RoomIn.RSX

        If (KEITOUINF.GaikiYusen = 1) Then
            CalSameHdt(rsdb, RSX, CRH, dtc, dxc)
        Else
            CalSHFdt(rsdb, RSX, XC, CRH, dtc, dxc)
        End If

        ' Keeps the part of FormC from 10000 up (for example 23456 becomes 20000) so it can be
        ' added back after the low digits are rewritten.
        FormC = ACUIDATA.AirPicture.FormC \ 10000 * 10000    'A.Dの分を保存

        ' Outside SDU mode, a difference above the limit from miGetDtcCompVal (13 or 14) or below
        ' 0 is replaced by CalSAINETSU's result and FormC is set to 2. Otherwise the computed
        ' values are kept with FormC 1.
        If (Not gblIsSDU) And ((dtc > miGetDtcCompVal(KEITOUINF.OndosaFlag)) Or (dtc < 0.0#)) Then
            CalSAINETSU(rsdb, RSX, XC, CRH, tdb, x1, KEITOUINF.OndosaFlag)
            '温度差が制限値以上の場合
            '在室時の吹出温度にて制限
            dtc = Round.AROUND(tdb, 10)   '小数点第1位以下５捨６入
            dxc = Round.AROUND(x1, 10000)
            ACUIDATA.AirPicture.FormC = 2
        Else
            '温度差が制限値以内の場合
            '湿度は制限値以内とする
            dtc = Round.AROUND(dtc, 10)   '小数点第1位以下５捨６入
            dxc = Round.AROUND(dxc, 10000)
            ACUIDATA.AirPicture.FormC = 1
        End If
        If (ACUIDATA.Ventirate.KouritsuC > 0.0#) Then
            '熱回収がある場合、先頭に１を付ける
            ACUIDATA.AirPicture.FormC = 1000 + ACUIDATA.AirPicture.FormC + FormC
        End If
        ACUIDATA.AirPicture.Cdt = dtc      '冷房吹出温度
        ' Example: saved 20000 and FormC 1 give 20001, so FormC Mod 10 still shows which case was
        ' taken.
        ACUIDATA.AirPicture.FormC = ACUIDATA.AirPicture.FormC Mod 10000 + FormC '入力、同時分を付加
        dxSHF = dxc
        ACUIDATA.AirPicture.Cdx = dxc      '冷房吹出温度　相対湿度

        ' Outside SDU mode, for Syukei other than 20101 and KeisanKubun other than 3, the returned
        ' dxc becomes 0. dtcr is unaffected because it is read from Cdt afterwards.
        If ((Not gblIsSDU) And _
            (KEITOUINF.Syukei <> 20101) _
            And (ACUIDATA.Capacity.KeisanKubun <> 3)) Then '相対湿度計算以外
            dtc = 0 : dxc = 0
        End If

        dtcr = ACUIDATA.AirPicture.Cdt

        ' With RHKotei 1 the stored Cdx is returned instead.
        If ACUIDATA.Ventirate.RHKotei = 1 Then
            'ｘ常一定の場合
            dxc = ACUIDATA.AirPicture.Cdx

        End If

        dtcr = Round.AROUND(dtcr, 10)

        GBLDebugTrace.ZZExit(mcssName)

    End Sub

    ''' <summary>
    ''' Fills air states (1,1), the room, and (4,1), the supply state, which gGetGaichokiFuka reads.
    ''' Nothing is computed for Syukei 20101 or KeisanKubun 3, so AirCond keeps its initial values
    ''' in those cases.
    ''' </summary>
    Private Sub CalAirCondForGaichoki(ByRef KEITOUINF As typAck.KeitouInformRec, _
                               ByRef RCR As typAcr.RoomConditionRec, _
                               ByRef ACUIDATA As typAcu.ACUInformRec, _
                               ByRef AirCond(,) As typAcu.AirState, _
                               ByVal Maxqn As Short, ByRef dtcr As Single, ByRef dxc As Single)

        Const mcssName As String = "CalAirCond"

        Dim BF1(2) As Single, h(2) As Single, xc(2) As Single
        Dim BF2(2) As Single, BF3(2) As Single
        Dim DB As Single, x As Single, rh As Single, tBI As Single, x1 As Single, h1 As Single

        GBLDebugTrace.ZZEnt(mcssName)

        ' dxc is ByRef, so reassigning it in the GaikiYusen branch changes the caller's humidity
        ' difference.
        If (KEITOUINF.Syukei <> 20101) _
            And (ACUIDATA.Capacity.KeisanKubun <> 3) Then '顕熱只以外

            DB = RCR.RoomIn.RSDB
            x = RCR.RoomIn.RSX
            h1 = RCR.RoomIn.rsh

            AirCond(1, 1).t = DB
            AirCond(1, 1).X = x
            AirCond(1, 1).h = h1

            '吹出空気
            If ACUIDATA.AirPicture.FormC Mod 10 = 2 Then  '決定し温度差が制限値以上の場合

                ' FormC ending in 2, the limited case, derives state 5 from the room minus both
                ' differences. State 4 keeps state 5's humidity and takes its temperature from
                ' that humidity at rh.
                AirCond(5, 1).t = DB - dtcr
                AirCond(5, 1).X = x - dxc
                Call CalENTAL(AirCond(5, 1).t, AirCond(5, 1).X, AirCond(5, 1).h)

                '顕熱・潜熱分離効率０の場合取り入れ後条件はＯＡ条件とする
                If ACUIDATA.Ventirate.RHKotei = 0 Then
                    ' With RHKotei 0, a relative humidity of 90 is used; otherwise the record's
                    ' CRH is used.
                    rh = 90.0                     '90.0 '条件がない場合の[全熱／潜熱]進出の熱効率
                Else
                    rh = ACUIDATA.AirPicture.CRH
                End If

                Call CalxRHDB(x - dxc, rh, AirCond(4, 1).t)
                AirCond(4, 1).X = AirCond(5, 1).X
                Call CalENTAL(AirCond(4, 1).t, AirCond(4, 1).X, AirCond(4, 1).h)

            ElseIf KEITOUINF.GaikiYusen = 1 Then
                '全熱利用があるとき
                dxc = Round.AROUND(ACUIDATA.AirPicture.Cdx, 10000)
                ' Equal-enthalpy case: state 4 keeps the room enthalpy, and its humidity follows
                ' from the lowered temperature through Calx.
                AirCond(4, 1).t = DB - Round.AROUND(ACUIDATA.AirPicture.Cdt, 10)
                AirCond(4, 1).h = AirCond(1, 1).h
                Call Calx(AirCond(4, 1).t, AirCond(4, 1).h, AirCond(4, 1).X)  'hs

            Else
                ' Otherwise state 4's humidity comes from 90 percent relative humidity in SDU
                ' mode, from CRH when RHKotei is set, or else from the room humidity less dxc.
                AirCond(4, 1).t = DB - dtcr

                '200系
                If gblIsSDU Then
                    Call CalRHx(DB - dtcr, 90.0, x1)
                    AirCond(4, 1).X = Round.AROUND(x1, 10000)

                ElseIf (ACUIDATA.Ventirate.RHKotei <> 0) Then
                    Call CalRHx(DB - dtcr, ACUIDATA.AirPicture.CRH, x1)
                    AirCond(4, 1).X = Round.AROUND(x1, 10000)
                Else
                    AirCond(4, 1).X = x - dxc
                End If
                Call CalENTAL(AirCond(4, 1).t, AirCond(4, 1).X, AirCond(4, 1).h)
            End If

        End If

        GBLDebugTrace.ZZExit(mcssName)

    End Sub

    ''' <summary>
    ''' Returns 14 for flag 1 and 13 for flag 0 or any other value, because mssReturn starts at 13.
    ''' </summary>
    Private Function miGetDtcCompVal(ByVal flg As Short) As Short

        Dim mssReturn As Short = 13
        Const mcssName As String = "miGetDtcCompVal"

        GBLDebugTrace.ZZEnt(mcssName)

        Select Case flg
            Case 0
                mssReturn = 13
            Case 1
                mssReturn = 14
        End Select

        miGetDtcCompVal = mssReturn

        GBLDebugTrace.ZZExit(mcssName)

    End Function


End Module
