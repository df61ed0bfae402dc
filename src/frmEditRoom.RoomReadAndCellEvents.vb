' Loads room condition records and their load-zone records from the working directory's .ROM and
' .ZON random-access files into the spdEditRoom sheet, then handles the sheet's clicks, edits and
' cell moves. miReadRoomData writes one row per record whose Cond is 1 or 3. It also stores each
' row's record number, sort key and zone record number in columns 83 to 88, so miSortRoomData can
' order rows by sort key, then record number, then column 88. The spdId enum is the column map
' that every method shares, and the outer-zone columns repeat every 11 columns after the interior
' block at 23. When FrmActivateFlag is nonzero, edits reach spdEditRoom_ChangeSub from both Change
' and ButtonClicked, and wall inputs go through mblCheckWB before mCalcSetRHx recomputes from
' them.
Option Strict Off
Option Explicit On
Imports FarPoint.Win.Spread
Partial Friend Class frmEditRoom

    Inherits System.Windows.Forms.Form

    'spdEditRoom の列 (frmEditRoom.InitializeComponentPart2.Designer.vb の列見出し, RoomFukaInp.cl_FInp_Col_*)
    Private Enum spdId
        ''' <summary>
        ''' Several names share a value. LightCalc equals LightSH9 (23), and OutWallL to MidWallH
        ''' reuse 6 to 9, the same columns as RSDB to RWX, so code comparing against these values
        ''' cannot tell the aliases apart.
        ''' </summary>
        Kai = 0
        Kigou = 1
        Meisyou = 2
        MENSEKI = 3
        TAKASA = 4
        YouSeki = 5
        RSDB = 6
        RSX = 7
        RWDB = 8
        RWX = 9
        ACNCalc = 10
        ACNMitsudo = 11
        ACNNHITO = 12
        ACNGAIKI = 13
        ACNOAman = 14
        ACNZen_S = 15
        ACNZen_W = 16
        ACNSukiuu_W = 17
        ACNFuu_W = 18
        ACNKou_W = 19
        ACNOAZero = 20
        ACNGAIKIHenko = 21
        WK_ACNWOX = 22
        '内部負荷 (外皮 n は + 11 * n, その前の列が方位)
        LightSH9 = 23
        LightSH12 = 24
        LightSH14 = 25
        LightSH16 = 26
        LightLH9 = 27
        LightLH12 = 28
        LightLH14 = 29
        LightLH16 = 30
        LightSH = 31
        LightLH = 32
        LightCalc = 23
        'mblCheckWB: 乾球温度 (L) と絶対湿度 (H) の組 (夏期 6, 7, 冬期 8, 9)
        OutWallL = 6
        OutWallH = 7
        MidWallL = 8
        MidWallH = 9
        ''' <summary>
        ''' Columns 83 to 88 are per-row bookkeeping: the source .ROM record number, its Cond, the
        ''' .ZON record number, the sort key and two flags.
        ''' </summary>
        RecNo = 83
        Cond = 84
        ZoneNo = 85
        wkSort = 86
        '87 部屋の状態, 88 削除フラグ: which name is which is a guess (both start at "0")
        RoadSuu = 87
        RoadAns = 88
    End Enum

    '**********************************************************************************
    '　関数名     : miReadRoomData
    '　機能       : 指定ブロックの居住者データ、指示データを読み込む
    '　返り値     : 0=正常終了、-1=エラー終了
    '**********************************************************************************
    Private Function miReadRoomData() As Short

        Dim RoomData As typAcr.RoomConditionRec
        Dim ZoneData As typAcz.RoomZoneRec

        Dim TmpString(76) As String
        Dim tmp3Data(5) As String

        Dim kaiCnt As Short 'フロアNo
        Dim i, k, imax As Short
        Dim slcFil As Short
        Dim wkSelect As String

        Dim zonRecNo As Short
        Dim zonefil As Short

        On Error GoTo ErrorHandler
        AppMain.GBLDebugTrace.ZZEnt("frmEditRoom.miReadRoomData")

        ' The result stays -1 unless the code gets past the row reset below, and ErrorHandler
        ' leaves it at -1.
        miReadRoomData = -1

        RoomData.Initialize()
        ZoneData.Initialize()
        slcFil = FILOPEN.FileOpenMan(gblAce.GBL_WorkingDirectory & ".ROM", "RAND_RW", typAcr.RoomConditionRecLength)

        ' Record count of the .ROM file; FileGet record numbers are 1-based, so the loop runs from
        ' 1 to imax.
        imax = LOF(slcFil) / typAcr.RoomConditionRecLength

        zonefil = FILOPEN.FileOpenMan(gblAce.GBL_WorkingDirectory & ".ZON", "RAND_RW", typAcz.RoomZoneRecLength)

        ' kaiCnt counts only the rows actually written, so sheet row kaiCnt-1 can differ from
        ' record number i, which is why RecNo keeps i.
        kaiCnt = 0

        For i = 1 To imax
            RoomData.ROOM.Kai = ""
            RoomData.ROOM.Kigou = ""
            RoomData.ROOM.Meisyou = ""
            FileGet(slcFil, RoomData, i)

            ' Records with any other Cond are skipped entirely and leave no row and no record
            ' number in the sheet.
            If RoomData.Cond = 1 Or RoomData.Cond = 3 Then  '求積求まる
                kaiCnt = kaiCnt + 1
                With spdEditRoom_Sheet1
                    .Cells(kaiCnt - 1, spdId.Kai).Text = RTrim(RoomData.ROOM.Kai)               '階

                    .Cells(kaiCnt - 1, spdId.Kigou).Text = RTrim(RoomData.ROOM.Kigou)           '記号
                    .Cells(kaiCnt - 1, spdId.Meisyou).Text = RTrim(RoomData.ROOM.Meisyou)       '名称
                    .Cells(kaiCnt - 1, spdId.MENSEKI).Text = strform(RoomData.ROOM.MENSEKI, 6, 1)     '面積

                    .Cells(kaiCnt - 1, spdId.TAKASA).Text = strform(RoomData.ROOM.TAKASA, 5, 2)        '高さ
                    .Cells(kaiCnt - 1, spdId.YouSeki).Text = strform(RoomData.ROOM.Youseki, 8, 1) '容積


                    .Cells(kaiCnt - 1, spdId.RSDB).Text = strform(RoomData.RoomIn.RSDB, 5, 1)       'RAX
                    .Cells(kaiCnt - 1, spdId.RSX).Text = strform(RoomData.RoomIn.RSX, 6, 4)
                    .Cells(kaiCnt - 1, spdId.RWDB).Text = strform(RoomData.RoomIn.RWDB, 5, 1)       'RAY
                    .Cells(kaiCnt - 1, spdId.RWX).Text = strform(RoomData.RoomIn.RWX, 6, 4)

                    '  計算方法
                    k = ((RoomData.ACN.Calc - 1) Mod 3) + 1

                    ' Calc is folded into 1 to 3 and stored zero-based for the cell. Calc 2 gives
                    ' k 2 and value "1", and Calc 5 gives (4 Mod 3)+1 = 2, also "1". The same fold
                    ' is recomputed for gLockCellByCalcKbn further down.
                    .Cells(kaiCnt - 1, spdId.ACNCalc).Value = CStr(k - 1)
                    .Cells(kaiCnt - 1, spdId.ACNMitsudo).Text = strform(RoomData.ACN.MITSUDO, 4, 2) 'MITSUDO

                    .Cells(kaiCnt - 1, spdId.ACNNHITO).Text = strform(RoomData.ACN.NHITO, 4, 0)     '人数
                    .Cells(kaiCnt - 1, spdId.ACNGAIKI).Text = strform(RoomData.ACN.GAIKI, 5, 1)     'GAIKI


                    .Cells(kaiCnt - 1, spdId.ACNOAman).Text = strform(RoomData.ACN.OAman, 5, 0)     'OAman

                    .Cells(kaiCnt - 1, spdId.ACNZen_S).Text = strform(RoomData.ACN.ZenkoritsuS, 5, 1) '全熱交換器給気全熱交換率
                    .Cells(kaiCnt - 1, spdId.ACNZen_W).Text = strform(RoomData.ACN.ZenkoritsuW, 5, 1) '全熱交換器排気全熱交換率
                    .Cells(kaiCnt - 1, spdId.ACNSukiuu_W).Text = strform(RoomData.ACN.SUKIFUUW, 6, 0) '透過風量
                    .Cells(kaiCnt - 1, spdId.ACNFuu_W).Text = strform(RoomData.ACN.FUUW, 5, 0)      '計算風量
                    .Cells(kaiCnt - 1, spdId.ACNKou_W).Text = strform(RoomData.ACN.KOUW, 5, 1)      '交換風量

                    ' A stored flag of exactly 1 checks the box; any other value leaves it
                    ' unchecked.
                    .Cells(kaiCnt - 1, spdId.ACNOAZero).Value = IIf(RoomData.ACN.OAZero = 1, True, False)          'OA人数0人
                    .Cells(kaiCnt - 1, spdId.ACNGAIKIHenko).Value = IIf(RoomData.ACN.GaikiHenko = 1, True, False)          ' 外気量変更
                    .Cells(kaiCnt - 1, spdId.WK_ACNWOX).Value = strform(RoomData.ACN.woX, 6, 4) 'ワークセルwoX
                End With

                '居室内FCU計算値設定
                mCalcSetRHx(7, Val(CType(kaiCnt, String)))
                '---壁貫流負荷
                mCalcSetRHx(9, Val(CType(kaiCnt, String)))

                ' The two mCalcSetRHx calls above pass column 7 or 9 and the 1-based row kaiCnt,
                ' the same convention mblCheckWB uses after a wall edit, so they must follow the
                ' filling of the RSX and RWX cells.
                With spdEditRoom_Sheet1
                    .Cells(kaiCnt - 1, spdId.RecNo).Text = CStr(i)                  'レコード番号
                    .Cells(kaiCnt - 1, spdId.Cond).Text = CStr(RoomData.Cond)       '条件

                    ' The key is the floor key from SelRoomSub.GetRoomSORTKey followed by the
                    ' untrimmed Kigou, so rows sort by floor and then by symbol, with RecNo
                    ' breaking ties.
                    wkSelect = SelRoomSub.GetRoomSORTKey(RoomData.ROOM.Kai) & RoomData.ROOM.Kigou
                    .Cells(kaiCnt - 1, spdId.wkSort).Text = wkSelect '諸室ソートキー

                    zonRecNo = RoomData.ZoneRecNo
                    ' A ZoneRecNo of 0 or less means no zone record, so no zone, direction, light
                    ' or ZoneNo cells are written for this row.
                    If zonRecNo > 0 Then

                        FileGet(zonefil, ZoneData, zonRecNo)
                        For k = 0 To 4
                            ' Only outer zones 1 to 4 have a direction cell, and a negative
                            ' DirectNo is shown as "0".
                            If k > 0 Then


                                If (ZoneData.Zone(k).DirectNo < 0) Then
                                    .Cells(kaiCnt - 1, 33 + 11 * (k - 1)).Value = "0"
                                Else
                                    .Cells(kaiCnt - 1, 33 + 11 * (k - 1)).Value = CStr(ZoneData.Zone(k).DirectNo)
                                End If
                            End If
                            ' Light loads are written only when DirectNo is 0 or more; zone 1's
                            ' SH9, for example, lands in column 1*11+23 = 34.
                            If ZoneData.Zone(k).DirectNo >= 0 Then
                                With ZoneData.Zone(k).qro
                                    '灯器具
                                    spdEditRoom_Sheet1.Cells(kaiCnt - 1, k * 11 + spdId.LightSH9).Text = strform(.qcSH9, 7, 0)
                                    spdEditRoom_Sheet1.Cells(kaiCnt - 1, k * 11 + spdId.LightSH12).Text = strform(.qcSH12, 7, 0)
                                    spdEditRoom_Sheet1.Cells(kaiCnt - 1, k * 11 + spdId.LightSH14).Text = strform(.qcSH14, 7, 0)
                                    spdEditRoom_Sheet1.Cells(kaiCnt - 1, k * 11 + spdId.LightSH16).Text = strform(.qcSH16, 7, 0)
                                    spdEditRoom_Sheet1.Cells(kaiCnt - 1, k * 11 + spdId.LightLH9).Text = strform(.qcLH9, 7, 0)
                                    spdEditRoom_Sheet1.Cells(kaiCnt - 1, k * 11 + spdId.LightLH12).Text = strform(.qcLH12, 7, 0)
                                    spdEditRoom_Sheet1.Cells(kaiCnt - 1, k * 11 + spdId.LightLH14).Text = strform(.qcLH14, 7, 0)
                                    spdEditRoom_Sheet1.Cells(kaiCnt - 1, k * 11 + spdId.LightLH16).Text = strform(.qcLH16, 7, 0)
                                    spdEditRoom_Sheet1.Cells(kaiCnt - 1, k * 11 + spdId.LightSH).Text = strform(.qhSH, 7, 0)
                                    spdEditRoom_Sheet1.Cells(kaiCnt - 1, k * 11 + spdId.LightLH).Text = strform(.qhLH, 7, 0)
                                End With
                            End If

                            ' Both lock calls run for every zone of the record, including zones
                            ' with a negative DirectNo whose load cells were not written. The k =
                            ' 0 argument marks the interior zone, and the target column is 23+11k.
                            If k > 0 Then
                                RoomFukaInp.gLockFCUCell(spdEditRoom, Val(CStr(kaiCnt - 1)), 33 + 11 * (k - 1))
                            End If

                            RoomFukaInp.gLockCellByCalcKbn(spdEditRoom, k = 0, ((RoomData.ACN.Calc - 1) Mod 3) + 1, Val(CStr(kaiCnt - 1)), spdId.LightCalc + 11 * (k))
                        Next k
                        .Cells(kaiCnt - 1, spdId.ZoneNo).Text = CStr(zonRecNo)     '負荷ゾーンデータ
                    End If
                    ' Both flag columns start at "0" for every loaded row; RoadAns is also the
                    ' third sort key in miSortRoomData.
                    .Cells(kaiCnt - 1, spdId.RoadSuu).Text = "0"
                    .Cells(kaiCnt - 1, spdId.RoadAns).Text = "0"
                End With
            End If
        Next i

        ' Both files are closed before the trailing rows are reset; the reset only touches the
        ' sheet.
        FileClose(slcFil)
        FileClose(zonefil)

        '2000.05.23 上部にデータで、その下に目に見えないが、空でないデータがある。
        '　　　　　 上部にデータ空白で、その下に空行のないデータのセットがあるときに
        '　　　　　 ヘッダクリックでソートの結果、データが壊れる
        For i = kaiCnt + 1 To spdEditRoom_Sheet1.RowCount
            ' Runs from kaiCnt+1 to RowCount, so when no record qualifies (kaiCnt 0), gInitRowData
            ' is given every row number.
            Call gInitRowData(spdEditRoom, Val(CStr(i)))
        Next i

        miReadRoomData = 0

        Exit Function

' On a runtime error both files are closed and the trace is written, the row reset is skipped, and
' the function returns -1.
ErrorHandler:

        FileClose(slcFil)
        FileClose(zonefil)

        Call AppMain.GBLDebugTrace.TraceBack()
    End Function


    ''' <summary>
    ''' Sort keys apply in the order they are set: wkSort first, then RecNo, then RoadAns. Layout is
    ''' suspended around the sort. Returns -1 on error; on success it returns False, which converts
    ''' to 0 under Option Strict Off.
    ''' </summary>
    Private Function miSortRoomData() As Short

        On Error GoTo ErrorHandler
        AppMain.GBLDebugTrace.ZZEnt("frmEditRoom.miSortRoomData")

        miSortRoomData = -1

        'ソート処理

        Dim sp As New SpreadSortClass(spdEditRoom_Sheet1, True)

        sp.SpreadSortkeySet(spdId.wkSort)
        sp.SpreadSortkeySet(spdId.RecNo)
        sp.SpreadSortkeySet(spdId.RoadAns)
        spdEditRoom.SuspendLayout()
        sp.SpreadSort()
        spdEditRoom.ResumeLayout()
        sp = Nothing


        miSortRoomData = False

        Exit Function

ErrorHandler:

        Call AppMain.GBLDebugTrace.TraceBack()
    End Function

    ''' <summary>
    ''' PopupEditRoom is reattached at the start of every click. On a right-click outside edit mode,
    ''' a column-header click removes the menu for that click. A click on an unselected cell first
    ''' moves the selection there, and a row-header click selects the whole row from column 0, so
    ''' the popup acts on what was clicked. Right-clicking inside an existing selection keeps it.
    ''' </summary>
    Private Sub spdEditRoom_CellClick(ByVal sender As Object, ByVal eventArgs As FarPoint.Win.Spread.CellClickEventArgs) Handles spdEditRoom.CellClick
        Dim Col As Long = eventArgs.Column
        Dim Row As Long = eventArgs.Row
        On Error GoTo ErrorHandler
        AppMain.GBLDebugTrace.ZZEnt("frmEditRoom.spdEditRoom_CellClick")
        spdEditRoom.ContextMenuStrip = PopupEditRoom
        With spdEditRoom_Sheet1

            If spdEditRoom.EditMode = False Then
                If eventArgs.Button = Windows.Forms.MouseButtons.Right Then
                    If eventArgs.ColumnHeader Then
                        Me.spdEditRoom.ContextMenuStrip = Nothing
                    Else

                        If .IsSelected(Row, Col) = False Then
                            If eventArgs.RowHeader = True Then
                                .SetActiveCell(Row, 0)
                                .AddSelection(Row, 0, 1, .ColumnCount)
                            Else
                                .SetActiveCell(Row, Col)
                            End If
                        End If

                    End If
                End If
            End If

        End With

        Exit Sub

ErrorHandler:
        Call AppMain.GBLDebugTrace.TraceBack()
    End Sub


    ''' <summary>
    ''' Ignored while FrmActivateFlag is 0. Otherwise it hands the edited cell to
    ''' spdEditRoom_ChangeSub, then refreshes the toolbar state through enabledControl.
    ''' </summary>
    Private Sub spdEditRoom_Change(ByVal sender As Object, ByVal eventArgs As FarPoint.Win.Spread.ChangeEventArgs) Handles spdEditRoom.Change
        On Error GoTo ErrorHandler
        AppMain.GBLDebugTrace.ZZStart("frmEditRoom.spdEditRoom_Change")


        If FrmActivateFlag = 0 Then Exit Sub

        spdEditRoom_ChangeSub(eventArgs.Row, eventArgs.Column)

        'ツールバー使用可否設定
        enabledControl()
        Exit Sub

ErrorHandler:
        Call AppMain.GBLDebugTrace.TraceBack()
    End Sub


    ''' <summary>
    ''' Only the ACNOAZero check box (column 20) goes through the same ChangeSub and toolbar refresh
    ''' as a text edit. Button clicks in any other column return at once.
    ''' </summary>
    Private Sub spdEditRoom_ButtonClicked(ByVal sender As Object, ByVal eventArgs As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles spdEditRoom.ButtonClicked

        On Error GoTo ErrorHandler
        AppMain.GBLDebugTrace.ZZStart("frmEditRoom.spdEditRoom_Change")



        If FrmActivateFlag = 0 Then Exit Sub
        If eventArgs.Column <> spdId.ACNOAZero Then Exit Sub


        spdEditRoom_ChangeSub(eventArgs.Row, eventArgs.Column)

        'ツールバー使用可否設定
        enabledControl()

        Exit Sub

ErrorHandler:
        Call AppMain.GBLDebugTrace.TraceBack()

    End Sub
    ''' <summary>
    ''' After spd_LeaveCell handles the move, the IME follows the target column. It is turned off
    ''' for columns accepted by mblChkHankakuCol and on for the name column 2, and it is left as it
    ''' was for every other column.
    ''' </summary>
    Private Sub spdEditRoom_LeaveCell(ByVal sender As Object, ByVal eventArgs As FarPoint.Win.Spread.LeaveCellEventArgs) Handles spdEditRoom.LeaveCell

        On Error GoTo ErrorHandler
        AppMain.GBLDebugTrace.ZZStart("frmEditRoom.spdEditRoom_LeaveCell")


        spd_LeaveCell(spdEditRoom, eventArgs.Column, eventArgs.Row, eventArgs.NewColumn, eventArgs.NewRow)

        If mblChkHankakuCol(eventArgs.NewColumn) Then
            spdEditRoom.ImeMode = Windows.Forms.ImeMode.Off
        ElseIf eventArgs.NewColumn = 2 Then
            spdEditRoom.ImeMode = Windows.Forms.ImeMode.On
        End If

        Exit Sub
ErrorHandler:
        Call AppMain.GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' True for columns that take half-width input. Excluded are 2 (name), 10 (ACNCalc), the zone
    ''' direction columns 33, 44, 55 and 66, and everything from 83 up, so column 44 returns False.
    ''' </summary>
    Private Function mblChkHankakuCol(ByVal piCol As Integer) As Boolean
        mblChkHankakuCol = (0 <= piCol And piCol <= 1) Or (3 <= piCol And piCol <= 9) Or (11 <= piCol And piCol <= 32) Or (34 <= piCol And piCol <= 43) Or (45 <= piCol And piCol <= 54) Or (56 <= piCol And piCol <= 65) Or (67 <= piCol And piCol <= 82)
    End Function

    ''' <summary>
    ''' Checks the summer (6, 7) or winter (8, 9) pair that holds the edited column. gCheckCSVDataX
    ''' receives the column 7 or 9 text as w and the column 6 or 8 text as h, and reports problems
    ''' through iStr and iCnt. On error it shows the error-log dialog and returns the user to the
    ''' cell; otherwise it recomputes with mCalcSetRHx and returns True.
    ''' </summary>
    Private Function mblCheckWB(ByRef Col As Integer, ByRef Row As Integer) As Boolean
        ' 説明      : 入力した壁貫流のデータの値をチェックする
        ' 戻り値    : Boolean  チェック結果 TRUE/FALSE

        On Error GoTo ErrorHandler
        AppMain.GBLDebugTrace.ZZStart("frmEditRoom.mblCheckWB")

        Dim w As String
        Dim h As String
        Dim iStr() As String
        Dim iCnt As Short
        Dim sp As FarPoint.Win.Spread.SheetView
        Dim Msg As String

        Dim wk1, wk2 As String


        ' The result stays False when the check finds errors and when a runtime error reaches
        ' ErrorHandler.
        mblCheckWB = False

        Erase iStr
        iCnt = 0

        sp = spdEditRoom_Sheet1

        '毎回チェックしてたら遅いと思ったので
        'このあとキー入力があれば呼び出される（再計算の必要がある）
        '想定される桁より長い入力値で呼び出されるため
        If Col = spdId.OutWallL Or
            Col = spdId.OutWallH Then
            w = sp.Cells(Row, spdId.OutWallH).Text
            h = sp.Cells(Row, spdId.OutWallL).Text

        ElseIf Col = spdId.MidWallL Or
         Col = spdId.MidWallH Then

            w = sp.Cells(Row, spdId.MidWallH).Text
            h = sp.Cells(Row, spdId.MidWallL).Text

        End If

        gCheckCSVDataX(w, Col, h, iStr, iCnt)

        ' A positive iCnt means gCheckCSVDataX found at least one problem.
        If iCnt > 0 Then

            frmErrorLog.FormLoad()
            frmErrorLog.ElgClearLog()

            wk1 = sp.Cells(Row, spdId.Kigou).Text
            wk2 = sp.Cells(Row, spdId.Meisyou).Text

            Msg = "行：%01 『%02 %03』のデータにエラーがあります。"
            ' Row is zero-based, so sheet row 4 is reported as 行：5.
            Msg = Replace(Msg, "%01", CStr(Row + 1))
            Msg = Replace(Msg, "%02", wk1)
            Msg = Replace(Msg, "%03", wk2)

            frmErrorLog.ElgAddMessage(Msg)
            ' Only the first message in iStr is shown, even when iCnt is above 1.
            frmErrorLog.ElgAddMessage(iStr(0))
            frmErrorLog.ShowDialog()
            sp.SetActiveCell(Row, Col)
            spdEditRoom.Focus()
        Else

            ' mCalcSetRHx takes a 1-based row here, matching the kaiCnt value that miReadRoomData
            ' passes.
            mCalcSetRHx(Col, Row + 1)

            mblCheckWB = True

        End If
        sp = Nothing
        AppMain.GBLDebugTrace.ZZExit("frmEditRoom.mblCheckWB")

        Exit Function
ErrorHandler:
        Call AppMain.GBLDebugTrace.TraceBack()
    End Function

End Class
