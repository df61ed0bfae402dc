' Shows and edits the general building information: name, address, use, structure, supply
' frequency, CO2 value, gas type, location, two outdoor design temperatures and two check flags.
' FormLoad must run first. It wires the control arrays, draws the unit labels into bitmaps, fills
' the gas list and reads the journal, the .BKN file and the condition data. It then takes private
' working copies of the global structures and fills the controls while PVTloadEndFlag is raised.
' Picking another location reloads outdoor conditions from the outdoor data file into the private
' copies. OK pushes controls to private copies, then to globals and files, and clears stored
' result flags when the location, either flag or the frequency changed.
Imports VB = Microsoft.VisualBasic
Friend Class frmIppan
#Region "  **  クラス定義   **  "
    '-----------------------------------------------------
    '　ＩＰＡＣＳボス形素　
    '-----------------------------------------------------
    Private PVT_SOLDEVO_Bukken As Typ_Bukken.SOLDEVO_BukkenKanriManage      '-- 画面用データ    13/09/02

    '-----------------------------------------------------
    '　機械室ボス形素
    '-----------------------------------------------------
    Private PVT_Mech_Bukken As Typ_Bukken.Mech_BukkenKanriManage      '-- 画面用データ    13/09/02
    ''' <summary>
    ''' Working copy of the room-condition structure. ToPVTData clones it from Gbl_OND,
    ''' ResetOnshitudo and Recalc_h change it, and ToGBLData clones it back on OK.
    ''' </summary>
    Private PVT_Mech_PlanCondMan As Typ_PlanCond.PlanConditionManage  '-- 画面用データ    13/09/02

    ''' <summary>
    ''' Stays True from FormLoad until InitInpData has filled the controls, so setting cboChimei's
    ''' SelectedIndex during load does not run the location handler and overwrite the temperatures
    ''' read from file.
    ''' </summary>
    Private PVTloadEndFlag As Boolean           'コントロール設定時、変更イベントをキャンセルするフラグ
    ''' <summary>
    ''' Set only by the location handler after a user change; UpdateData then clears result flags
    ''' with kind 0.
    ''' </summary>
    Private PVT_CHIMEIFlag As Boolean           '物件選択を行ったか

    ''' <summary>
    ''' Read from the .BKN file in FormLoad; on OK it is written back to that file and assigned to
    ''' gblAce.GBL_Bukken.
    ''' </summary>
    Private PVT_Bukken As typAce.Ace_BukkenInformRec

    ''' <summary>
    ''' Two off-screen images whose index matches picUNIT(0) and picUNIT(1); drawn once in FormLoad
    ''' and copied to the boxes in picUNIT_Paint.
    ''' </summary>
    Private PVT_bmp(1) As Bitmap
#End Region

    '****************************************************************************************
    '*  DefFunction : InitInpData
    '*
    '*  機能        : 初期データを表示
    '****************************************************************************************
    Private Sub InitInpData()
        ' Fills the controls from the private copies; FormLoad calls it after ToPVTData and before
        ' lowering PVTloadEndFlag.
        Dim i As Short
        Dim work As String
        Dim Odata As typMech1.OUTDOOR

        AppMain.GBLDebugTrace.ZZEnt("InitInpData")

        Call Odata.Initialize()

        '物件情報のセット
        txtIppan(0).Text = Trim(PVT_SOLDEVO_Bukken.BLD)                            '建物名
        txtIppan(1).Text = Trim(PVT_Mech_Bukken.ADDRESS)                        '所在地
        txtIppan(2).Text = Trim(PVT_Mech_Bukken.USE)                            '用途
        txtIppan(3).Text = Trim(PVT_Mech_Bukken.KOUZOU)                         '構造

        'cboHz の選択    '19/01/04
        With cboHz
            .Items.Clear()
            .Items.Add("50")
            .Items.Add("60")
        End With
        ' Any value other than 50, including 0, selects the "60" item.
        If PVT_Bukken.Hz = 50 Then
            cboHz.SelectedIndex = 0
        Else
            cboHz.SelectedIndex = 1
        End If

        'CO2
        txtCO2.Text = Strf_.strform(PVT_Bukken.OACO2 _
         , 7, 5)

        '使用ガス種別の選択
        cboGas.SelectedIndex = 0
        ' Index 0 stays selected when the trimmed GAS text matches none of the items that FormLoad
        ' added.
        For i = 0 To cboGas.Items.Count - 1
            '初期値設定
            If cboGas.Items.Item(i).ToString = Trim(PVT_Bukken.GAS) Then
                cboGas.SelectedIndex = i
                Exit For
            End If
        Next

        '地名の選択
        cboChimei(0).Items.Clear()
        FILODOR.ODOOROPEN()
        ' Combo index i-1 holds record i of the outdoor file, so CHIMEInum is 1-based: CHIMEInum 5
        ' selects index 4, and CHIMEInum 0 gives -1, which leaves the combo with no selection.
        For i = 1 To 80
            Call FILODOR.ODOORGET(i, Odata)
            work = Odata.NDIR
            cboChimei(0).Items.Add(work)
        Next
        FILODOR.ODOORCLOSE()
        cboChimei(0).SelectedIndex = PVT_Mech_Bukken.CHIMEInum - 1

        'Ｔｏ       '設計用屋外条件
        txtTo.Text = Strf_.strform(PVT_Bukken.sngTo _
         , 5, 1)

        'Ｔｏ（８時） '室負荷計算用温度
        txtTo8.Text = Strf_.strform(PVT_Bukken.sngTo8 _
         , 5, 1)

        ' Only the value 1 shows as checked; UpdateControlData stores 1 or 0 back.
        chkFuryo.Checked = (PVT_Bukken.FuryoFlag = 1)
        chkGaikifuka.Checked = (PVT_Bukken.GaikifukaFlag = 1)

        AppMain.GBLDebugTrace.ZZExit("InitInpData")

    End Sub

    '''Cancel ボタン
    '''――UPGRADE_WARNING: イベント cmdCANCEL.Click は、Form.Close() にマップされました。
    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCANCEL.Click
        AppMain.GBLDebugTrace.ZZStart("frmIppan cmdCANCEL_Click")

        ' Closes without UpdateData, so the private copies are dropped and neither globals nor
        ' files change.
        Call Me.Close()    'Unload Me
    End Sub

    '''OK ボタン
    '''――UPGRADE_WARNING: イベント cmdOK.Click は、Form.Close() にマップされました。
    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        AppMain.GBLDebugTrace.ZZStart("frmIppan cmdOK_Click")
        ' Saving has to finish before Close, because it reads the controls and private fields of
        ' this form.
        Call UpdateData()

        Call Me.Close()    'Unload Me
    End Sub

    '''物件情報ＩＮＰ メイン処理
    Public Sub FormLoad()
        '---------------------------------------------------------------------------
        'NAME：FromLoadSub
        '
        'Function：物件情報入力 フォーム処理
        '
        'Parameter：
        '   Input  : NONE
        '   Output : NONE
        '
        'Return：
        '   Function: NONE
        '
        '  (履歴)  + 2003.6.22
        '---------------------------------------------------------------------------
        Dim filename As String

        AppMain.GBLDebugTrace.ZZStart("frmIppan Form_Load")

        ' Must come first: every later step indexes picUNIT, cboChimei or txtIppan through the
        ' arrays this call fills.
        Call mInitCtrlArray()

        Call PVT_Mech_Bukken.Initialize()

        Call PVT_Mech_PlanCondMan.Initialize()

        ' Raised before any control is filled; see the field comment.
        PVTloadEndFlag = True

        ' フォームのグラフィック描画の準備
        Dim strUnit As String
        Dim GR(1) As Graphics

        For i As Short = 0 To 1
            ' Each bitmap takes the box size at load time; resizing a box later does not resize
            ' its bitmap.
            Me.PVT_bmp(i) = New Bitmap(picUNIT(i).Width, picUNIT(i).Height)
            GR(i) = Graphics.FromImage(Me.PVT_bmp(i))

        Next i

        ' The two unit labels are drawn through SmartPrint into the bitmaps, with the strings
        ' passed as they stand.
        Dim unitFont As New Font("ＭＳ Ｐ明朝", 11)
        strUnit = "m^3@/m^3"
        SmartPrint_.SmartPrint(strUnit, picUNIT(0), GR(0), unitFont, 5)

        strUnit = "CO_2"
        SmartPrint_.SmartPrint(strUnit, picUNIT(1), GR(1), unitFont, 5)
        unitFont.Dispose()

        For i As Short = 0 To 1
            picUNIT(i).BorderStyle = System.Windows.Forms.BorderStyle.None
            picUNIT(i).BringToFront()
        Next i

        ' The Graphics objects are released once drawing is done; Invalidate makes each box
        ' repaint through picUNIT_Paint, which copies the finished bitmap.
        For i As Short = 0 To 1
            GR(i).Dispose()
            picUNIT(i).Invalidate()
        Next i

        With Me.cboGas

            .Items.Clear()       'コントロールボックスのクリア

            ' Only entries 1 and 8 of typAcv2.gRIGAS are added, so the gas combo holds exactly two
            ' items, at indices 0 and 1.
            For i As Short = 1 To 8
                If i = 1 Or i = 8 Then
                    .Items.Add(typAcv2.gRIGAS(i).na2)       '表示するのは、１、８   13/09/09

                End If

            Next i
        End With

        '情報の読み込み
        Call FILJNL.JNLGET()

        ' The working directory string plus an extension names the file; UpdateData builds the
        ' same name to write it.
        filename = gblAce.GBL_WorkingDirectory & ".BKN"
        '物件情報の読込み
        Call FIL_Bukken.GetBukkenData(filename, PVT_Bukken)

        Call FILOND.ONDGET()

        ' Runs after the file reads, so the private copies are taken from the global data as it
        ' stands after them.
        Call Me.ToPVTData()

        '画面コントロールへのデータセット
        Call Me.InitInpData()

        ' Lowered only after InitInpData, so from here on a location change made by the user
        ' triggers ResetOnshitudo.
        PVTloadEndFlag = False

        PVT_CHIMEIFlag = False

        Exit Sub

    End Sub

    ''' <summary>
    ''' Enter and leaving the box both run the numeric range check on the CO2 text; the temperature
    ''' boxes below do the same.
    ''' </summary>
    Private Sub txtCO2_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtCO2.KeyDown
        If eventArgs.KeyCode = System.Windows.Forms.Keys.Enter Then InputManSub.TextBoxNumInvalidRange(txtCO2)
    End Sub

    Private Sub txtCO2_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtCO2.Leave
        Call InputManSub.TextBoxNumInvalidRange(txtCO2)
    End Sub

    ''' <summary>
    ''' Gbl_SOLDEVO_Bukken is assigned as is, while the two mech structures are taken through Clone.
    ''' </summary>
    Private Sub ToPVTData()
        AppMain.GBLDebugTrace.ZZEnt("ToPVTData")

        '-------------------------------------
        '　IPACSボス型素
        '-------------------------------------
        PVT_SOLDEVO_Bukken = Gbl_DRATELIN.Gbl_SOLDEVO_Bukken   '物件情報  13/09/03

        '-------------------------------------
        '　機械室ボス型素
        '-------------------------------------
        PVT_Mech_Bukken = Gbl_DRATELIN.Gbl_Mech_Bukken.Clone

        PVT_Mech_PlanCondMan = Gbl_OND.Gbl_Mech_PlanCondMan.Clone    '室内条件                 13/09/04

        AppMain.GBLDebugTrace.ZZExit("ToPVTData")

    End Sub

    ''' <summary>
    ''' Moves control values into PVT_SOLDEVO_Bukken, PVT_Mech_Bukken and PVT_Bukken; only
    ''' UpdateData calls it.
    ''' </summary>
    Private Sub UpdateControlData()
        '画面入力データ <<<<< 実行用   変数に移送
        AppMain.GBLDebugTrace.ZZEnt("UpdateControlData")

        PVT_SOLDEVO_Bukken.BLD = txtIppan(0).Text                                  '建物名
        PVT_Mech_Bukken.ADDRESS = txtIppan(1).Text                              '所在地
        PVT_Mech_Bukken.USE = txtIppan(2).Text                                  '用途
        PVT_Mech_Bukken.KOUZOU = txtIppan(3).Text                               '構造

        '周波数
        PVT_Bukken.Hz = CShort(cboHz.Text)                                      '19/01/04

        ' Texts pass through Strf_.ChgVal and CSng, then Round.AROUND with factor 100000 for CO2
        ' and 10 for both temperatures.
        PVT_Bukken.OACO2 = Round.AROUND(CSng(Strf_.ChgVal((txtCO2.Text))), 100000)        '19/08/28
        ' Reads the selected item by index, so it depends on InitInpData having set a selection.
        PVT_Bukken.GAS = cboGas.Items.Item(cboGas.SelectedIndex).ToString       '20/06/02

        PVT_Bukken.sngTo = Round.AROUND(CSng(Strf_.ChgVal((txtTo.Text))), 10)                '設計用屋外条件
        PVT_Bukken.sngTo8 = Round.AROUND(CSng(Strf_.ChgVal((txtTo8.Text))), 10)              '室負荷計算用温度
        '地名                                                                    19/01/04
        PVT_Mech_Bukken.CHIMEInum = CShort(cboChimei(0).SelectedIndex + 1)
        ' With no selection the index -1 gives CHIMEInum 0 and NDIR keeps its old text; index 4
        ' gives CHIMEInum 5 and the text of item 4.
        If PVT_Mech_Bukken.CHIMEInum > 0 Then PVT_Mech_Bukken.NDIR = cboChimei(0).Items.Item(PVT_Mech_Bukken.CHIMEInum - 1).ToString    '19/01/04

        '軽量計算     19/03/09
        If CBool(chkFuryo.Checked) Then
            PVT_Bukken.FuryoFlag = 1
        Else
            PVT_Bukken.FuryoFlag = 0
        End If
        '略算式       19/03/09
        If CBool(chkGaikifuka.Checked) Then
            PVT_Bukken.GaikifukaFlag = 1
        Else
            PVT_Bukken.GaikifukaFlag = 0
        End If

        AppMain.GBLDebugTrace.ZZExit("UpdateControlData")
    End Sub

    ''' <summary>
    ''' Reverse of ToPVTData: private data goes back to the globals, with the two mech structures
    ''' cloned again.
    ''' </summary>
    Private Sub ToGBLData()
        AppMain.GBLDebugTrace.ZZEnt("ToGBLData")

        Gbl_DRATELIN.Gbl_SOLDEVO_Bukken = PVT_SOLDEVO_Bukken   '物件情報    13/09/03
        '-------------------------------------
        '　機械室ボス型素
        '-------------------------------------
        Gbl_DRATELIN.Gbl_Mech_Bukken = PVT_Mech_Bukken.Clone                         '機械室用物件情報
        gblAce.GBL_Bukken = Me.PVT_Bukken                                       '物件情報
        Gbl_OND.Gbl_Mech_PlanCondMan = PVT_Mech_PlanCondMan.Clone               '室内条件   14/01/20　13/09/04

        AppMain.GBLDebugTrace.ZZExit("ToGBLData")
    End Sub

    ''' <summary>
    ''' OK path. Snapshot old values, read controls, copy to globals, write the journal, .BKN and
    ''' condition files, clear result flags where needed, then update the status bar and mark the
    ''' document modified.
    ''' </summary>
    Private Sub UpdateData()
        Dim filename As String
        Dim FuryoFlag_old As Short      'restore チェックボックスの値が変わったかを検査するため   19/08/30
        Dim GaikifukaFlag_old As Short  'restore チェックボックスの値が変わったかを検査するため   19/08/30
        Dim Hz_old As Short      'restore チェックボックスの値が変わったかを検査するため   20/06/02

        AppMain.GBLDebugTrace.ZZEnt("UpdateData")
        ' Saved before UpdateControlData overwrites them; the comparisons after the file writes
        ' need the pre-edit values.
        FuryoFlag_old = PVT_Bukken.FuryoFlag        'restore チェックボックスの値が変わったかを検査するため   19/08/30
        GaikifukaFlag_old = PVT_Bukken.GaikifukaFlag        'restore チェックボックスの値が変わったかを検査するため   19/08/30
        Hz_old = PVT_Bukken.Hz      'restore チェックボックスの値が変わったかを検査するため   20/06/02

        Call UpdateControlData()                                                '変更されたら更新

        Call Me.ToGBLData()                                                     'ＰＶＴデータをＧＢＬデータにコピー

        ' Runs after ToGBLData, so the journal, .BKN and condition files receive the edited data.
        Call FILJNL.JNLPUT()

        filename = gblAce.GBL_WorkingDirectory & ".BKN"
        Call PutBukkenData(filename, PVT_Bukken)                                   '物件情報の書込み

        Call FILOND.ONDPUT()

        ' Location change clears kind 0 (every room with Cond 1 or 3), the Furyo flag kind 2, and
        ' either the Gaikifuka flag or the frequency kind 3. Several passes can run, and each
        ' reopens the room and zone files.
        If PVT_CHIMEIFlag Then
            Call miUpdateSanteiFlag(0)
        End If
        If FuryoFlag_old <> PVT_Bukken.FuryoFlag Then       'restore チェックボックスの値が変わったかを検査するため   19/08/30
            Call miUpdateSanteiFlag(2)
        End If
        If GaikifukaFlag_old <> PVT_Bukken.GaikifukaFlag Then       'restore チェックボックスの値が変わったかを検査するため   19/08/30
            Call miUpdateSanteiFlag(3)
        End If
        '19/01/04    20/06/02
        If Hz_old <> PVT_Bukken.Hz Then       'restore チェックボックスの値が変わったかを検査するため   19/08/30
            Call miUpdateSanteiFlag(3)
        End If

        ' Status bar item 3 shows the building name from the global structure after the copy back.
        frmACE.stbHeading.Items(3).Text = Gbl_DRATELIN.Gbl_SOLDEVO_Bukken.BLD       'restore  14/03/10

        With AppMain.GBL_Appli.GetActiveDocument
            .ModifiedFlag = True   'restore  14/11/08
        End With

        AppMain.GBLDebugTrace.ZZExit("UpdateData")
        Exit Sub
    End Sub

    ''' <summary>
    ''' Clears calculation results for rooms with Cond 1 or 3 whose aggregation kind equals
    ''' SyukeiKind. Results of the room are reset through AceUMA.ResetMResultFlag and the zone's
    ''' five SenteiFlag entries and SenteiFlagGU are zeroed. Only the zone record is written back.
    ''' Returns 0 when the loop finishes and -1 when the handler is reached before that.
    ''' </summary>
    Private Function miUpdateSanteiFlag(Optional ByRef SyukeiKind As Short = Nothing) As Short
        On Error GoTo ErrorHandler
        '-----------------------------------------------------------------------------
        'Function：算定フラグを再セットする
        '-----------------------------------------------------------------------------
        Dim DataNum As Short
        Dim [iS] As Short
        Dim ConditionFp As Short
        Dim ZoneFp As Short
        Dim ReadDataSize As Short
        Dim ZoneRecNo As Short
        Dim j As Short
        Dim ROOM As typAcr.RoomConditionRec
        Dim ZONE As typAcz.RoomZoneRec
        Dim intRet As Short

        AppMain.GBLDebugTrace.ZZEnt("frmIppan.miUpdateSanteiFlag")
        DataNum = -1 ' fatal error

        Call ROOM.Initialize()
        Call ZONE.Initialize()

        ConditionFp = FILOPEN.FileOpenMan(gblAce.GBL_WorkingDirectory & ".ROM", "RAND_RW", typAcr.RoomConditionRecLength)
        ZoneFp = FILOPEN.FileOpenMan(gblAce.GBL_WorkingDirectory & ".ZON", "RAND_RW", typAcz.RoomZoneRecLength)
        ' Record count is file length divided by record length; a file ten records long makes the
        ' loop run from 1 to 10.
        ReadDataSize = CShort(LOF(ConditionFp) / typAcr.RoomConditionRecLength)

        For [iS] = 1 To ReadDataSize

            ROOM.ROOM.Kai = ""
            ROOM.ROOM.Kigou = ""
            ROOM.ROOM.Meisyou = ""

            FileGet(ConditionFp, ROOM, [iS])

            If ROOM.Cond = 1 Or ROOM.Cond = 3 Then

                ' 集計区分による算定対象室のみ処理 12/07/06
                If SyukeiKind > 0 Then

                    intRet = miGetSyukeiKind(ROOM)
                Else
                    intRet = 0

                End If

                If intRet = SyukeiKind Then

                    ZoneRecNo = ROOM.ZoneRecNo
                    ' A zone record number below 1 falls back to the room's own record number, so
                    ' room 7 without a zone link updates zone record 7.
                    If ZoneRecNo >= 1 Then
                        FileGet(ZoneFp, ZONE, ZoneRecNo)
                    Else
                        ZoneRecNo = [iS]
                        FileGet(ZoneFp, ZONE, ZoneRecNo)
                    End If

                    Call AceUMA.ResetMResultFlag(ROOM, False)
                    For j = 0 To 4
                        ZONE.SenteiFlag(j) = 0
                    Next j
                    ZONE.SenteiFlagGU = 0

                    FilePut(ZoneFp, ZONE, ZoneRecNo)
                End If

            End If

        Next

        DataNum = 0

        ' Handles are closed only when positive, on the normal path and in the handler alike.
        If ConditionFp > 0 Then FileClose(ConditionFp)
        If ZoneFp > 0 Then FileClose(ZoneFp)

        AppMain.GBLDebugTrace.ZZExit("frmIppan.miUpdateSanteiFlag")
        miUpdateSanteiFlag = DataNum
        Exit Function

ErrorHandler:
        If ConditionFp > 0 Then FileClose(ConditionFp)
        If ZoneFp > 0 Then FileClose(ZoneFp)
        Call AppMain.GBLDebugTrace.TraceBack()
        miUpdateSanteiFlag = DataNum
    End Function

    Private Sub txtTo_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtTo.KeyDown
        If eventArgs.KeyCode = System.Windows.Forms.Keys.Enter Then InputManSub.TextBoxNumInvalidRange(txtTo)
    End Sub

    Private Sub txtTo_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtTo.Leave
        Call InputManSub.TextBoxNumInvalidRange(txtTo)
    End Sub

    Private Sub txtTo8_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtTo8.KeyDown
        If eventArgs.KeyCode = System.Windows.Forms.Keys.Enter Then InputManSub.TextBoxNumInvalidRange(txtTo8)
    End Sub

    Private Sub txtTo8_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtTo8.Leave
        Call InputManSub.TextBoxNumInvalidRange(txtTo8)
    End Sub

    '''地名 が変わった時（換気計算・室負荷計算用の温度が見えない）
    Private Sub cboChimei_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        ' Runs only after load and only for array index 0. It reloads outdoor conditions for the
        ' new location, refreshes the To and To8 boxes from the values ResetOnshitudo set, and
        ' raises PVT_CHIMEIFlag for UpdateData.
        On Error GoTo ERROR_
        '****************************************************************************************
        '   地名 が変わった時（換気計算・室負荷計算用の温度が見えない）
        '****************************************************************************************
        Dim Index As Short
        AppMain.GBLDebugTrace.ZZStart("frmIppan:cboChimei_Click")

        If Me.PVTloadEndFlag = False Then
            Index = GetCtrlIndex(eventSender)
            If Index <> 0 Then GoTo EXIT_
            Call ResetOnshitudo()
            ' ResetOnshitudo has just set every soInpFlg and chgFlagWo to 0, so this call finds no
            ' flag equal to 1 and recomputes nothing.
            Call Recalc_h(0)

            txtTo.Text = Strf_.strform(PVT_Bukken.sngTo, 5, 1)
            txtTo8.Text = Strf_.strform(PVT_Bukken.sngTo8, 5, 1)
            PVT_CHIMEIFlag = True
        End If
EXIT_:
        Exit Sub

ERROR_:
        Call AppMain.GBLDebugTrace.TraceBack()

    End Sub

    '''地名に応じて、室内条件も動かす(チェックマン、ポップアップ用にＰＶＴ値セット)
    Private Sub ResetOnshitudo()
        ' Reads outdoor record SelectedIndex+1 and copies its temperatures, humidities and
        ' enthalpies into PVT_Mech_Bukken and PVT_Mech_PlanCondMan. It then derives
        ' PVT_Bukken.sngTo and sngTo8 from that data.
        Dim i As Short
        Dim [iS] As Short
        Dim Odata As typMech1.OUTDOOR
        Dim EvalData(4) As Single

        On Error GoTo ERROR_
        AppMain.GBLDebugTrace.ZZEnt("frmIppan.ResetOnshitudo")

        Call Odata.Initialize()

        Dim iL As Short

        ' The record number follows the same 1-based rule as InitInpData: combo index 4 reads
        ' record 5.
        FILODOR.ODOOROPEN()
        iL = cboChimei(0).SelectedIndex + 1
        FILODOR.ODOORGET(iL, Odata)
        FILODOR.ODOORCLOSE()

        ' 室内条件の設定    13/09/04 : 改造未対応
        PVT_Mech_Bukken.sDB2 = Odata.sDB2                   '外気冷房（設計用）の屋外条件 : 温度[℃] 
        For i = 0 To 3
            PVT_Mech_Bukken.sx(i) = Odata.sx(i)             '外気冷房（設計用）の屋外条件 : 絶対湿度[kg-Water/kg-DryAir]
        Next i
        PVT_Mech_Bukken.ST = Odata.Ts                       '最上階RFの室負荷計算用温度[℃]

        PVT_Mech_Bukken.nsWIN = Odata.nsWIN                 '北東（ne）～北西（nw）間の方位を除く東西南北の壁体に関する主従の関係
        PVT_Mech_Bukken.wDB = Odata.wDB                     '総合負荷計算用の外気温[℃]  15/02/09
        PVT_Mech_Bukken.wX = Odata.wX                       '総合負荷計算用の外気絶対湿度を[kg/kg]'   15/02/12

        PVT_Mech_Bukken.nwWIN = Odata.nwWIN                 '北西（nw)の方位のガラスの日射熱取得および透過熱負荷の計算において最高値を示す時刻[h] 15/02/09

        ' Ｇ階の湿度
        EvalData(1) = 0.556 ' 冷房
        EvalData(2) = 0.921 ' 暖房
        EvalData(3) = 0.988 ' パッケージ用冷房
        EvalData(4) = 0.876 ' パッケージ用暖房

        For [iS] = 0 To 3
            PVT_Mech_PlanCondMan.soDB([iS]) = Odata.SDB([iS])       '外気冷房（設計用）の屋外条件 : 温度[℃] 
        Next [iS]
        For [iS] = 0 To 3
            PVT_Mech_PlanCondMan.soX([iS]) = PVT_Mech_Bukken.sx([iS])           '外気冷房（設計用）の屋外条件 : 絶対湿度[kg-Water/kg-DryAir]
        Next [iS]
        PVT_Mech_PlanCondMan.woDB = PVT_Mech_Bukken.wDB         '外気冷房（設計用）の屋外条件 : 温度[℃] 15/02/09
        PVT_Mech_PlanCondMan.woX = PVT_Mech_Bukken.wX           '外気冷房（設計用）の屋外条件 : 絶対湿度[kg-Water/kg-DryAir]

        For i = 1 To 4
            '外気冷房（設計用）の屋外条件 : 相対湿度[%]
            PVT_Mech_PlanCondMan.soRH(i - 1) = Odata.srh(i - 1)
            '外気冷房（設計用）の屋外条件 : 湿球温度[℃]
            PVT_Mech_PlanCondMan.soWB(i - 1) = Odata.sWB(i - 1)
            PVT_Mech_PlanCondMan.soH(i - 1) = Odata.sh(i - 1)  '02/05/30
            '室内条件データ１：外気条件データの計算[Call Cal_h_ctl]フラグ  '1:計算する '02/05/23
            PVT_Mech_PlanCondMan.soInpFlg(i - 1) = 0
        Next i

        PVT_Mech_PlanCondMan.chgFlagWo = 0              'チェンジカーソルを動かしたときのフラグ 15/02/09

        PVT_Mech_PlanCondMan.woRH = Odata.wrh           '外気冷房（設計用）の屋外条件 : 相対湿度[%] 02/02/06 22:07
        PVT_Mech_PlanCondMan.woH = Odata.wH             ' 02/05/30
        PVT_Mech_PlanCondMan.woWB = Odata.wWB               '外気冷房（設計用）の屋外条件 : 湿球温度[℃]

        ' sngTo becomes the largest of the four soDB values: 33.1, 34.0, 32.5 and 33.8 give 34.0.
        PVT_Bukken.sngTo = PVT_Mech_PlanCondMan.soDB(0) '設計用屋外条件  15/02/09
        For i = 2 To 4
            If PVT_Bukken.sngTo < PVT_Mech_PlanCondMan.soDB(i - 1) Then
                PVT_Bukken.sngTo = PVT_Mech_PlanCondMan.soDB(i - 1)
            End If
        Next i

        ' sngTo8 takes the record's Ts through PVT_Mech_Bukken.ST.
        PVT_Bukken.sngTo8 = PVT_Mech_Bukken.ST

        AppMain.GBLDebugTrace.ZZExit("frmIppan.ResetOnshitudo")
        Exit Sub

ERROR_:
        Call AppMain.GBLDebugTrace.TraceBack()
    End Sub

    '''換気量計算部の温度・湿度の再計算を行う
    Private Sub Recalc_h(ByRef kind As Short)
        On Error GoTo ERROR_
        Dim i As Short
        AppMain.GBLDebugTrace.ZZEnt("frmIppan.Recalc_h")

        If kind = 0 Or kind = 2 Then
            For i = 1 To 4
                If PVT_Mech_PlanCondMan.soInpFlg(i - 1) = 1 Then
                    PVT_Mech_PlanCondMan.soH(i - 1) = Cal_h.Calh(PVT_Mech_PlanCondMan.soDB(i - 1), PVT_Mech_PlanCondMan.soX(i - 1))
                End If
            Next i

            If PVT_Mech_PlanCondMan.chgFlagWo = 1 Then
                PVT_Mech_PlanCondMan.woH = Cal_h.Calh(PVT_Mech_PlanCondMan.woDB, PVT_Mech_PlanCondMan.woX)
            End If
        End If

        AppMain.GBLDebugTrace.ZZExit("frmIppan.Recalc_h")
        Exit Sub

ERROR_:
        Call AppMain.GBLDebugTrace.TraceBack()

    End Sub

    ''' <summary>
    ''' Copies the stored bitmap of the box being painted to its origin; paints before FormLoad find
    ''' Nothing and draw nothing.
    ''' </summary>
    Private Sub picUNIT_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        'フォームがペイントされた時にＢＭＰを描画する
        Dim index As Short = GetCtrlIndex(sender)
        If Me.PVT_bmp(index) IsNot Nothing Then e.Graphics.DrawImage(Me.PVT_bmp(index), 0, 0, Me.PVT_bmp(index).Width, Me.PVT_bmp(index).Height)
    End Sub

    Private Sub frmIppan_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Puts the cursor on the building-name box each time the form is shown.
        Me._txtIppan_0.Focus()     'restore 14/11/08
    End Sub

    Private Sub txtIppan_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs)
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        Dim index As Short = GetCtrlIndex(eventSender)
        ' Enter runs the length check on the box that raised the event; the Leave handler below
        ' does the same.
        If KeyCode = System.Windows.Forms.Keys.Enter Then MaxLength.TextMaxLength(txtIppan(index))
    End Sub

    Private Sub txtIppan_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs)
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim index As Short = GetCtrlIndex(eventSender)
        ' A KeyAscii of 0 after this call is treated as a rejected key: Handled stops the
        ' character from being inserted. Any other value replaces the typed character.
        Call MaxLength.MaxLengthCheck(txtIppan(index), KeyAscii)
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub txtIppan_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim index As Short = GetCtrlIndex(eventSender)
        Call MaxLength.TextMaxLength(txtIppan(index))
    End Sub

    '''指定された室条件構造体の室の集計区分を返す
    Private Function miGetSyukeiKind(ByRef ROOM As typAcr.RoomConditionRec) As Short
        '---------------------------------------------------------------------
        '   Function: miGetSyukeiKind
        '
        '   Parameter
        '       Input   : ROOM  ... ROOM CONDITION構造体
        '   Return
        '               室の集計区分 0:未設定～9:その他
        '---------------------------------------------------------------------
        Dim intRet As Short = 0 'Return
        Dim filename As String
        Dim FpKeitou As Short
        Dim KEITOU As typAck.KeitouInformRec
        Dim DataSize As Short
        Dim i As Short

        filename = gblAce.GBL_WorkingDirectory & ".KEI"

        'その他の項目を選択した場合
        'A-R2は空調ファイルの後ろ2バイトを対象空調機種別に充てる。
        '(と意味付ける様に仕様変更)
        FpKeitou = FileOpenMan(filename, "RAND_RW", Len(KEITOU))
        ' A negative handle skips the search and the close, so the result stays 0.
        If FpKeitou < 0 Then GoTo EXIT_

        DataSize = CShort(LOF(FpKeitou) / Len(KEITOU))

        For i = 1 To DataSize
            FileGet(FpKeitou, KEITOU, i)

            If KEITOU.DiscrimNo = ROOM.ACN.DiscrimNo Then
                intRet = CShort((KEITOU.Syukei \ 10000))
                Exit For
            End If

        Next
        FileClose(FpKeitou)

EXIT_:
        miGetSyukeiKind = intRet
    End Function

    '''Ctrlコントロール配列の設定   新規追加  12/09/13
    Private Sub mInitCtrlArray()

        Call AppMain.GBLDebugTrace.ZZEnt("mInitCtrlArray")

        cboChimei(0) = _cboChimei_0

        picUNIT(0) = _picUNIT_0
        picUNIT(1) = _picUNIT_1

        txtIppan(0) = _txtIppan_0
        txtIppan(1) = _txtIppan_1
        txtIppan(2) = _txtIppan_2
        txtIppan(3) = _txtIppan_3

        '一度削除 13/09/02
        RemoveHandler _cboChimei_0.SelectedIndexChanged, AddressOf cboChimei_SelectedIndexChanged

        RemoveHandler _picUNIT_0.Paint, AddressOf picUNIT_Paint
        RemoveHandler _picUNIT_1.Paint, AddressOf picUNIT_Paint

        RemoveHandler _txtIppan_0.KeyDown, AddressOf txtIppan_KeyDown
        RemoveHandler _txtIppan_0.KeyPress, AddressOf txtIppan_KeyPress
        RemoveHandler _txtIppan_0.Leave, AddressOf txtIppan_Leave

        RemoveHandler _txtIppan_1.KeyDown, AddressOf txtIppan_KeyDown
        RemoveHandler _txtIppan_1.KeyPress, AddressOf txtIppan_KeyPress
        RemoveHandler _txtIppan_1.Leave, AddressOf txtIppan_Leave

        RemoveHandler _txtIppan_2.KeyDown, AddressOf txtIppan_KeyDown
        RemoveHandler _txtIppan_2.KeyPress, AddressOf txtIppan_KeyPress
        RemoveHandler _txtIppan_2.Leave, AddressOf txtIppan_Leave

        RemoveHandler _txtIppan_3.KeyDown, AddressOf txtIppan_KeyDown
        RemoveHandler _txtIppan_3.KeyPress, AddressOf txtIppan_KeyPress
        RemoveHandler _txtIppan_3.Leave, AddressOf txtIppan_Leave

        AddHandler _cboChimei_0.SelectedIndexChanged, AddressOf cboChimei_SelectedIndexChanged

        AddHandler _picUNIT_0.Paint, AddressOf picUNIT_Paint
        AddHandler _picUNIT_1.Paint, AddressOf picUNIT_Paint

        AddHandler _txtIppan_0.KeyDown, AddressOf txtIppan_KeyDown
        AddHandler _txtIppan_0.KeyPress, AddressOf txtIppan_KeyPress
        AddHandler _txtIppan_0.Leave, AddressOf txtIppan_Leave

        AddHandler _txtIppan_1.KeyDown, AddressOf txtIppan_KeyDown
        AddHandler _txtIppan_1.KeyPress, AddressOf txtIppan_KeyPress
        AddHandler _txtIppan_1.Leave, AddressOf txtIppan_Leave

        AddHandler _txtIppan_2.KeyDown, AddressOf txtIppan_KeyDown
        AddHandler _txtIppan_2.KeyPress, AddressOf txtIppan_KeyPress
        AddHandler _txtIppan_2.Leave, AddressOf txtIppan_Leave

        AddHandler _txtIppan_3.KeyDown, AddressOf txtIppan_KeyDown
        AddHandler _txtIppan_3.KeyPress, AddressOf txtIppan_KeyPress
        AddHandler _txtIppan_3.Leave, AddressOf txtIppan_Leave

        Call AppMain.GBLDebugTrace.ZZExit("mInitCtrlArray")

    End Sub
End Class
