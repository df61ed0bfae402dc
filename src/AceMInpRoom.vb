''' <summary>
''' Holds one room's input records at module level and drives the room-input form and the
''' package-unit input forms that work on them. The Set*_RoomData and Get*_RoomData pairs move
''' ROOMDATA, ROOMZONE and one set of unit records in and out through Clone, so a Get returns what
''' the last matching Set stored. MInpRoom loads frmMInpRoom and can pre-fill its zone sheet. It
''' then pumps messages until END_INPROOM becomes True and stores the form's LastCond in p_LastCond.
''' The MPac* routines and the Exit* properties share p_LastCond, p_AcType and p_AcpAryNo, so AcType
''' and AcpAryNo need setting before a form is opened.
''' </summary>
Module AceMInpRoom
    ''' <summary>
    ''' These arrays are used from index 1 only: the copy loops run 1 To 5 for FCUDATA and ACPDATA
    ''' and 1 To 6 for ACPMDATA, and element 0 is never touched.
    ''' </summary>
    Dim FCUDATA(5) As typAcf.FCUConditionRec
    Dim ACPDATA(5) As typAcp.ACPInformRec
    Dim ACPMDATA(6) As typAcp.ACPMInformRec
    Dim ACUDATA As typAcu.ACUInformRec
    Dim ACTDATA As typAcu.ACUInformRec
    Dim ROOMDATA As typAcr.RoomConditionRec
    Dim ROOMZONE As typAcz.RoomZoneRec
    ''' <summary>
    ''' This module only ever sets this to False; MInpRoom keeps waiting until other code sets it to
    ''' True, and that is what ends the wait.
    ''' </summary>
    Public END_INPROOM As Boolean
    Dim p_AcType As Short ' 2003.03.20
    Dim p_AcpAryNo As Short ' 2003.03.20
    ''' <summary>
    ''' Written by MInpRoom from the form's LastCond and by the three Exit* properties;
    ''' GetEndInpRoomStatus returns whichever value was written last.
    ''' </summary>
    Dim p_LastCond As Short ' 2003.03.20
    '
    Public ReadOnly Property GetEndInpRoomStatus() As Short
        Get
            GBLDebugTrace.ZZEnt("GetEndStatus")
            GetEndInpRoomStatus = p_LastCond
            GBLDebugTrace.ZZExit("GetEndStatus")
        End Get
    End Property

    'Multi用 2003.03.20
    Public WriteOnly Property ExitMPacMulti() As Short
        Set(ByVal Value As Short)
            p_LastCond = Value
        End Set
    End Property

    'Hp用 2003.03.20
    Public WriteOnly Property ExitMPacHp() As Short
        Set(ByVal Value As Short)
            p_LastCond = Value
        End Set
    End Property

    Public WriteOnly Property ExitMPacSui() As Short
        Set(ByVal Value As Short)
            p_LastCond = Value
        End Set
    End Property

    Public WriteOnly Property AcType() As Short ' 2003.03.20
        Set(ByVal Value As Short)
            p_AcType = Value
        End Set
    End Property

    Public WriteOnly Property AcpAryNo() As Short ' 2003.03.20
        Set(ByVal Value As Short)
            p_AcpAryNo = Value
        End Set
    End Property

    '
    Sub GetACT_RoomData(ByRef aROOMDATA As typAcr.RoomConditionRec, ByRef aROOMZONE As typAcz.RoomZoneRec, ByRef aACTDATA As typAcu.ACUInformRec) ' 2003.03.20
        ' Returns the ACTDATA stored by SetACT_RoomData together with the ROOMDATA and ROOMZONE
        ' stored by whichever Set call ran last.
        aROOMDATA = ROOMDATA.Clone
        aROOMZONE = ROOMZONE.Clone
        aACTDATA = ACTDATA.Clone
    End Sub

    'MP2 Pac_Sui室内入力フォーム 2003.03.20
    Sub MPacSui()
        frmMACPin = frmMACPSui

        ' The main window stays disabled while the form is loaded, shown and activated, and is
        ' enabled again once Activate_Renamed returns.
        frmACE.MDIEnabled = False
        ' Passes the values last stored through AcType and AcpAryNo, so those properties must be
        ' set before this is called.
        Call frmMACPSui.SetArg(p_AcType, p_AcpAryNo)
        Call frmMACPSui.FormLoad()
        Call frmMACPSui.Hide()
        Call frmMACPSui.Show()

        Call frmMACPSui.Activate_Renamed()
        frmACE.MDIEnabled = True
    End Sub


    'MP2 Pac_Multi室内入力フォーム 2003.03.20
    Sub MPacMulti()
        frmMACPin = frmMACPMIn

        frmACE.MDIEnabled = False
        ' The extra parentheses pass p_AcpAryNo by value, so SetArg cannot change the stored
        ' number even if its parameter is ByRef.
        Call frmMACPMIn.SetArg((p_AcpAryNo))
        Call frmMACPMIn.FormLoad()
        Call frmMACPMIn.Hide()
        Call frmMACPMIn.Show()


        Call frmMACPMIn.Activate_Renamed()
        frmACE.MDIEnabled = True
    End Sub

    ' 水用　CMP1002'
    Sub MPacMultiGU()
        frmMACPin = frmMACPMGU

        frmACE.MDIEnabled = False
        With frmMACPMGU
            Call .SetArg((p_AcpAryNo))
            Call .FormLoad()
            Call .Hide()
            Call .Show()
            Call .Activate_Renamed()
        End With
        frmACE.MDIEnabled = True
    End Sub

    Sub MInpRoom(ByVal lblFlg As Boolean, ByVal phsArea() As Single)
        ' Error 91 resumes at the next statement. Any other error closes the form, re-enables the
        ' main window and is raised again to the caller.
        On Error GoTo L_Exit
        GBLDebugTrace.ZZEnt("MInpRoom")

        frmACE.MDIEnabled = False

        Call frmMInpRoom.SetArg(p_AcType)

        Call frmMInpRoom.FormLoad()
        Call frmMInpRoom.Hide()
        Call frmMInpRoom.FormActivate()
        ' The zone sheet is pre-filled only when the caller asks for it and gblIsDCU or gblIsSDU
        ' is on; areas go in first, then the columns 3 to 8 are zeroed.
        If lblFlg And (gblIsDCU Or gblIsSDU) Then
            Call mDistributeArea(phsArea)
            Call mAllGaihiToNaibu()
        End If

        frmMInpRoom.Show()

        END_INPROOM = False

        ' DoEvents keeps the form responsive while this loop waits for END_INPROOM; p_LastCond is
        ' read before Close, while the form still holds LastCond.
        Do While END_INPROOM = False
            Call System.Windows.Forms.Application.DoEvents()
        Loop
        p_LastCond = frmMInpRoom.LastCond ' 2003.03.20

        Call frmMInpRoom.Close()
        GBLDebugTrace.ZZExit("MInpRoom")

        Exit Sub
L_Exit:
        If Err.Number = 91 Then
            Resume Next
        End If
        ' The Err fields are copied first because the Close call and the trace below can replace
        ' the Err object before Err.Raise rethrows the original error.
        Dim errNum As Integer = Err.Number
        Dim errSrc As String = Err.Source
        Dim errDesc As String = Err.Description
        frmACE.MDIEnabled = True
        Call frmMInpRoom.Close()
        GBLDebugTrace.ZZExit("MInpRoom")
        Err.Raise(errNum, errSrc, errDesc)
    End Sub

    Private Sub mDistributeArea(ByVal phsArea() As Single)
        Dim ZoneNum As Short

        GBLDebugTrace.ZZEnt("mDistributeArea")

        ' Two passes: each active zone (DirectNo > -1) is first set to 0.0 and its change handler
        ' run, then given phsArea(ZoneNum). While the real values go in, zones not yet reached
        ' hold 0.0 rather than an old figure. phsArea needs indices up to 4.
        For ZoneNum = 1 To 4
            If ROOMZONE.Zone(ZoneNum).DirectNo > -1 Then
                frmMInpRoom.spdMZone_Sheet1.Cells(ZoneNum, 1).Text =
                Strf_.strform("0.0", 6, 1)
                frmMInpRoom.spdMZone_ChangeEvent(ZoneNum, 1)
            End If
        Next

        For ZoneNum = 1 To 4
            If ROOMZONE.Zone(ZoneNum).DirectNo > -1 Then
                frmMInpRoom.spdMZone_Sheet1.Cells(ZoneNum, 1).Text =
                    Strf_.strform(phsArea(ZoneNum), 6, 1)
                frmMInpRoom.spdMZone_ChangeEvent(ZoneNum, 1)
            End If
        Next
        GBLDebugTrace.ZZExit("mDistributeArea")
    End Sub

    Private Sub mAllGaihiToNaibu()
        Dim ZoneNum As Short
        Dim ColNum As Short
        GBLDebugTrace.ZZEnt("mAllGaihiToNaibu")

        ' Rows 1 to 4 are the zones; for each active zone, columns 3 to 8 are set to "0" one cell
        ' at a time, and each change is followed by the sheet's change handler.
        For ZoneNum = 1 To 4
            For ColNum = 3 To 8
                If ROOMZONE.Zone(ZoneNum).DirectNo > -1 Then
                    frmMInpRoom.spdMZone_Sheet1.Cells(ZoneNum, ColNum).Text = "0"
                    frmMInpRoom.spdMZone_ChangeEvent(ZoneNum, ColNum)
                End If
            Next
        Next

        GBLDebugTrace.ZZExit("mAllGaihiToNaibu")
    End Sub

    Private Sub mDistributeSAToFCU(ByVal ROOMDATA As typAcr.RoomConditionRec, ByVal ROOMZONE As typAcz.RoomZoneRec, ByRef phlSA() As Integer) '2/14/97
        Dim ZoneNum As Short
        Dim iSA As Single
        Dim iZoneNum As Short
        Dim pntNum As Short
        Dim SABasic As Single
        Dim SARest As Single
        Dim restSA As Single

        GBLDebugTrace.ZZEnt("mDistributeSAToFCU")

        ' The total adds column 2 over zones 0 to 4 and zeroes phlSA for each active zone, while
        ' the split below counts only zones 1 to 4.
        iSA = 0
        For iZoneNum = 0 To 4
            If ROOMZONE.Zone(iZoneNum).DirectNo > -1 Then
                iSA += Val(frmMInpRoom.spdMZone_Sheet1.Cells(iZoneNum, 2).Text)
                phlSA(iZoneNum) = 0
            End If
        Next
        restSA = iSA
        pntNum = 0
        For ZoneNum = 1 To 4
            If ROOMZONE.Zone(ZoneNum).DirectNo <> -1 Then pntNum = pntNum + 1
        Next

        ' With no active zone nothing is split, which also keeps the division below from running
        ' with pntNum = 0.
        If pntNum < 1 Then Exit Sub

        ' The 0.0001 lifts a quotient that lands just under a whole number. Example: iSA = 1000
        ' and pntNum = 3 give SABasic = 333 and SARest = 1. Then phlSA(1) = 334, phlSA(2) = 333,
        ' and phlSA(3) takes the remaining 333, for a total of 1000.
        SABasic = Int(iSA / pntNum + 0.0001)
        SARest = iSA - SABasic * pntNum

        phlSA(1) = Val(Strf_.strform(SABasic + SARest, 6, 0))

        restSA -= phlSA(1)
        ' Results are stored by position 1 to pntNum, not by zone number. With pntNum = 1 the loop
        ' and the final step are skipped, and phlSA(1) holds the whole total.
        For ZoneNum = 2 To pntNum - 1
            phlSA(ZoneNum) = Val(Strf_.strform(SABasic, 6, 0))
            restSA -= SABasic
        Next

        If pntNum > 1 Then
            phlSA(pntNum) = restSA
        End If

        GBLDebugTrace.ZZExit("mDistributeSAToFCU")

    End Sub

    Private Sub mDistributeSA(ByVal phlSA() As Integer) '2/14/97
        Dim ZoneNum As Short
        GBLDebugTrace.ZZEnt("mDistributeSA")

        ' The same two-pass pattern as mDistributeArea, applied to column 2: every active zone is
        ' zeroed first, then given phlSA(ZoneNum) with no decimals.
        For ZoneNum = 1 To 4
            If ROOMZONE.Zone(ZoneNum).DirectNo > -1 Then
                frmMInpRoom.spdMZone_Sheet1.Cells(ZoneNum, 2).Text =
                Strf_.strform("0", 6, 0)
                frmMInpRoom.spdMZone_ChangeEvent(ZoneNum, 2)
            End If
        Next

        For ZoneNum = 1 To 4
            If ROOMZONE.Zone(ZoneNum).DirectNo > -1 Then
                frmMInpRoom.spdMZone_Sheet1.Cells(ZoneNum, 2).Text =
                    Strf_.strform(phlSA(ZoneNum), 6, 0)
                frmMInpRoom.spdMZone_ChangeEvent(ZoneNum, 2)
            End If
        Next
        GBLDebugTrace.ZZExit("mDistributeSA")
    End Sub

    Sub ExitInpRoom()
        ' メニュー処理('91/02/01)
        If GBL_CHAINFLAG >= 100 And GBL_CHAINFLAG < 150 Then
            GBL_CHAINFLAG = 100
        End If

        If GBL_CHAINFLAG >= 150 And GBL_CHAINFLAG < 200 Then
            GBL_CHAINFLAG = 150
        End If

    End Sub

    Sub MPacHp()
        frmMACPin = frmMACPHp


        frmACE.MDIEnabled = False
        Call frmMACPHp.SetArg(p_AcType, p_AcpAryNo)
        Call frmMACPHp.FormLoad()
        Call frmMACPHp.Hide()
        Call frmMACPHp.Show()
        Call frmMACPHp.Activate_Renamed()
        frmACE.MDIEnabled = True
    End Sub

    Sub GetACPM_RoomData(ByRef aROOMDATA As typAcr.RoomConditionRec, ByRef aROOMZONE As typAcz.RoomZoneRec, ByRef aACPDATA() As typAcp.ACPMInformRec) ' VRV添字
        aROOMDATA = ROOMDATA.Clone
        aROOMZONE = ROOMZONE.Clone
        Dim work As Short
        ' The caller's aACPDATA must have indices up to 6; elements 1 to 6 are filled and element
        ' 0 is left as it was.
        For work = 1 To 6
            aACPDATA(work) = ACPMDATA(work).Clone
        Next
    End Sub
    Sub SetACPM_RoomData(ByRef aROOMDATA As typAcr.RoomConditionRec, ByRef aROOMZONE As typAcz.RoomZoneRec, ByRef aACPDATA() As typAcp.ACPMInformRec) ' VRV添字
        ROOMDATA = aROOMDATA.Clone
        ROOMZONE = aROOMZONE.Clone
        Dim work As Short
        For work = 1 To 6
            ACPMDATA(work) = aACPDATA(work).Clone
        Next
    End Sub
    Sub SetACT_RoomData(ByRef aROOMDATA As typAcr.RoomConditionRec, ByRef aROOMZONE As typAcz.RoomZoneRec, ByRef aACTDATA As typAcu.ACUInformRec)
        ROOMDATA = aROOMDATA.Clone
        ROOMZONE = aROOMZONE.Clone
        ACTDATA = aACTDATA.Clone
    End Sub
    Sub SetACU_RoomData(ByRef aROOMDATA As typAcr.RoomConditionRec, ByRef aROOMZONE As typAcz.RoomZoneRec, ByRef aFCUDATA() As typAcf.FCUConditionRec)
        ROOMDATA = aROOMDATA.Clone
        ROOMZONE = aROOMZONE.Clone
        Dim work As Short
        ' aFCUDATA must reach index 5; only elements 1 to 5 are taken.
        For work = 1 To 5
            FCUDATA(work) = aFCUDATA(work).Clone
        Next
    End Sub

    Sub GetACP_RoomData(ByRef aROOMDATA As typAcr.RoomConditionRec, ByRef aROOMZONE As typAcz.RoomZoneRec, ByRef aACPDATA() As typAcp.ACPInformRec)
        aROOMDATA = ROOMDATA.Clone
        aROOMZONE = ROOMZONE.Clone
        Dim work As Short
        For work = 1 To 5
            aACPDATA(work) = ACPDATA(work).Clone
        Next
    End Sub
    Sub SetACP_RoomData(ByRef aROOMDATA As typAcr.RoomConditionRec, ByRef aROOMZONE As typAcz.RoomZoneRec, ByRef aACPDATA() As typAcp.ACPInformRec)
        ROOMDATA = aROOMDATA.Clone
        ROOMZONE = aROOMZONE.Clone
        Dim work As Short
        For work = 1 To 5
            ACPDATA(work) = aACPDATA(work).Clone
        Next

    End Sub

    Sub GetACU_RoomData(ByRef aROOMDATA As typAcr.RoomConditionRec, ByRef aROOMZONE As typAcz.RoomZoneRec, ByRef aFCUDATA() As typAcf.FCUConditionRec)
        aROOMDATA = ROOMDATA.Clone
        aROOMZONE = ROOMZONE.Clone
        Dim work As Short
        For work = 1 To 5
            aFCUDATA(work) = FCUDATA(work).Clone
        Next
    End Sub


    Function ChkSanteiTaishou(ByRef BrZone As typAcz.ZoneInfRec) As Boolean
        ChkSanteiTaishou = False
        ' True as soon as any one of the ten cooling or heating load fields is nonzero; a zone
        ' whose load fields are all zero gives False.
        If BrZone.Qr.qcSH9 <> 0 Or BrZone.Qr.qcSH12 <> 0 Or _
         BrZone.Qr.qcSH14 <> 0 Or BrZone.Qr.qcSH16 <> 0 Or _
         BrZone.Qr.qcLH9 <> 0 Or BrZone.Qr.qcLH12 <> 0 Or _
         BrZone.Qr.qcLH14 <> 0 Or BrZone.Qr.qcLH16 <> 0 Or _
         BrZone.Qr.qhSH <> 0 Or BrZone.Qr.qhLH <> 0 Then _
         ChkSanteiTaishou = True
    End Function

    '********************************************************************************
    '   機能    ： チェックボタン押下時のチェック関数
    '             [MPｼｽﾃﾑ ver4 ACE選定計算外気量入力サブウィンドウ：INSYOSN]
    '             ガイドライン入力チェック時に給排気ファンの有無をチェックする
    '             →INSYOSN.OAZeroプロパティを見る
    '
    '********************************************************************************
    Function ChkSanteiTaishouGUR(ByRef ptROOMDATA As typAcr.RoomConditionRec) As Boolean

        ChkSanteiTaishouGUR = False     'チェック条件が満たされない

        ' True only when OAZero is 0 and OA is above 0. A nonzero OAZero gives False whatever OA
        ' holds, and an OA of 0 or below also gives False.
        If ptROOMDATA.ACN.OAZero <> 0 Then

        Else        ' ptROOMDATA.ACN.OAZero = 0

            'ガイドライン入力チェック条件判定
            If ptROOMDATA.ACN.OA > 0 Then
                'チェック条件は満たされる
                ChkSanteiTaishouGUR = True
            End If
            '
        End If

    End Function
End Module
