' Loads the desiccant air-handler data into this form, shows its basic conditions and handles the
' humidifier combo and the Cancel, chart and OK buttons. FormActivate runs the set-up only once:
' Init_AceMUnt reads the ACU, ACC, startup, SDU and room data, picks the governing load case,
' computes the state points and selects equipment, and then the first tab is shown.
' FrmActivateFlag is shared state: while it is 0, change handlers such as
' cboBasicKashitsu_SelectedIndexChanged return at once, so filling controls from code never writes
' back into SDUDATA. OK writes SDUDATA to the .SDU working file and the system record before
' calling EndChildForm(True), while Cancel restores GBL_KEITOU from PVT_KeitouBk and calls
' EndChildForm(False).
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class frmMSDU
	Inherits System.Windows.Forms.Form

	'印刷用空気線図作成領域

    ' 空気線図関連-->
    ' <--空気線図関連

    '---------------------------------------------------------------------------------------
    ' 関数名   : Disp_BasicCond
    ' 機能     : 基本条件表：吹出空気搬送条件,加湿器条件の表示
    ' 返り値   : なし
    ' 機能説明 :
    ' 備考     :
    '---------------------------------------------------------------------------------------
    Private Sub DispBasicCond(ByRef SDUIDATA As TypAcsdu.SDUInformRec)

        Dim diffQr As Integer

        AppMain.GBLDebugTrace.ZZEnt("DispBasicCond")

        'バーが移動して'changeイベントが起動されているとき
        'の表示をキャンセルするフラグをSet
        FrmActivateFlag = 0

        ' Every value in this block comes from the Ventirate part of the record passed in. It is
        ' formatted with Strf_.strform, whose two numeric arguments differ from field to field.
        With SDUIDATA.Ventirate

            diffQr = RoomBuf(0).ACV.Qr - .OAtot

            lblOAR(0).Text = CStr(.OAtot) '風量

            txtt3c.Text = Strf_.strform(.t3c, 5, 1)
            txtRH3c.Text = Strf_.strform(.rh3c, 4, 1)
            txtQhlp.Text = Strf_.strform(.qhlp, 3, 0)
            txtQp.Text = Strf_.strform(.Qp, 3, 0)
            txtHatsugenC.Text = Strf_.strform(.hatsugenC, 3, 0)
            txtHatsugenH.Text = Strf_.strform(.hatsugenH, 3, 0)
            txtt3h.Text = Strf_.strform(.t3h, 5, 1)
            txtRaitW.Text = Strf_.strform(.raitW, 3, 1)
            txtQra.Text = Strf_.strform(.QRA, 6, 0)


            ' The list is rebuilt on each call in a fixed order, index 0 to 2. Kashitsu is
            ' 1-based, so Kashitsu = 2 selects index 1. The SelectedIndexChanged event this raises
            ' finds FrmActivateFlag at 0 and does nothing.
            With cboBasicKashitsu
                .Items.Clear()
                .Items.Add("蒸気加湿")
                .Items.Add("水気化式加湿")
                .Items.Add("水加圧噴霧加湿")
            End With

            cboBasicKashitsu.SelectedIndex = .Kashitsu - 1
            ' Keeps the current type as text, which the change handler reads as the previous value
            ' before overwriting it.
            lblBasicKashitsuBak.Text = CStr(.Kashitsu)

            txtKashiKou.Text = Strf_.strform(.Kashikou, 4, 2)
            ' These coefficients match what cboBasicKashitsu_SelectedIndexChanged writes into
            ' txtKashiKou: 1.00 for type 1, 0.40 otherwise.
            lblMess(5).Text = "蒸気加湿=1.0, 水気化式加湿=0.4, 水加圧噴霧加湿=0.4"

        End With

        ' Each capacity value is shown twice, once in an editable TextBox and once in a Label,
        ' with the same format arguments.
        With SDUIDATA.Capacity

            TxtSennetsuC.Text = Strf_.strform(.KoritsuSL, 3, 0) '顕熱効率（冷房）
            TxtK4C.Text = Strf_.strform(.cK4DRotor, 4, 2) 'デシカント除湿能力（冷房）
            TxtK5C.Text = Strf_.strform(.cK5DRotor, 4, 2) '再生加熱コイル容量（冷房）

            TxtSennetsuH.Text = Strf_.strform(.KoritsuWL, 3, 0) '顕熱効率（暖房）
            TxtK4H.Text = Strf_.strform(.hK4DRotor, 4, 2) 'デシカント除湿能力（暖房）
            TxtK5H.Text = Strf_.strform(.hK5DRotor, 4, 2) '再生加熱コイル容量（暖房）

            LblK4C.Text = Strf_.strform(.cK4DRotor, 4, 2) 'デシカント除湿能力（冷房）
            LblK5C.Text = Strf_.strform(.cK5DRotor, 4, 2) '再生加熱コイル容量（冷房）
            LblSennetsuC.Text = Strf_.strform(.KoritsuSL, 3, 0) '顕熱効率（冷房）
            LblSennetsuH.Text = Strf_.strform(.KoritsuWL, 3, 0) '顕熱効率（暖房）

            LblK4H.Text = Strf_.strform(.hK4DRotor, 4, 2) 'デシカント除湿能力（暖房）
            LblK5H.Text = Strf_.strform(.hK5DRotor, 4, 2) '再生加熱コイル容量（暖房）

            '再生空気量の加熱の能力計算式選択
            Me.CmbReNetsu.SelectedIndex = .RegHkind - 1

            '再生空気量の計算条件入力（計算モードの選択）
            TxtInOndo.Text = Strf_.strform(.RegHDB, 5, 1)
            TxtRyuryo.Text = Strf_.strform(.RegHQ, 5, 0)
            TxtJouki.Text = Strf_.strform(.RegHSteam, 5, 0)
            TxtNetsuryo.Text = Strf_.strform(.RegHR, 5, 0) '必要とされる熱量
            LblNetsuryo.Text = Strf_.strform(.RegHR, 5, 0) '必要とされる熱量
            ' Copies the text that has already been formatted instead of formatting RegHR again.
            LblNetsuryo2.Text = LblNetsuryo.Text

        End With

        '基本条件計算書を表示
        Call DispTab7(SDUDATA)
        ' Both tables get the SDUDATA field rather than the SDUIDATA parameter, so they show
        ' whatever record that field holds.
        Call DispTab5(SDUDATA)

        '各センサー、入力テキストボックスの表示を可能にするフラグ
        '１の時、変更イベントが起動　0の時にキャンセル
        FrmActivateFlag = 0
        ' Leaves the flag at 1, so from here on user edits to the filled controls run their change
        ' handlers.
        FrmActivateFlag = 1

        AppMain.GBLDebugTrace.ZZExit("DispBasicCond")

    End Sub

    '---------------------------------------------------------------------------------------
    '   機能     :初期化処理
    '
    '   機能説明 :
    '---------------------------------------------------------------------------------------
    Private Function Init_AceMUnt() As Short

        ' Returns 0 on success, or the first negative code from a read or selection step. Each
        ' later step runs only when every earlier step succeeded, which gives the nesting below.
        Dim ifilno As Short
        Dim Handle As Short
        Dim rtn As Short = 0

        On Error GoTo ErrorHandler
        Dim ret As Short
        Dim j As Integer
        Dim i As Short

        AppMain.GBLDebugTrace.ZZEnt("Init_AceMUnt")

        ' Only rows 1 and 9 of Kessen are filled here, each with a name in column 0 and a
        ' comma-separated list of numbers in column 1.
        Kessen(1, 0) = "SENZUC1"
        Kessen(1, 1) = "6, 4, 2, 3, 3, 4, 1, 6, 3, 5"

        Kessen(9, 0) = "SENZUH1"
        Kessen(9, 1) = "6, 6, 4, 6, 4, 3, 2, 3, 3, 4, 5, 3, 1, 6"

        ' State-point labels: column 1 holds the cooling names (pre-cooling coil, dehumidifying
        ' limit) and column 2 the heating names (pre-heating coil, humidifying limit). Indexes 7
        ' to 9 of column 1 and 8 and 9 of column 2 are left blank.
        TI(1, 1) = "室内空気"
        TI(2, 1) = "設計用外気"
        TI(3, 1) = "予冷コイル出口空気"
        TI(4, 1) = "デシカントロータ出口空気"
        TI(5, 1) = "除湿限界点"
        TI(6, 1) = "再生空気"
        TI(7, 1) = ""
        TI(8, 1) = ""
        TI(9, 1) = ""
        TI(10, 1) = "デシカントロータ通過後空気(外気側)"

        TI(1, 2) = "室内空気"
        TI(2, 2) = "設計用外気"
        TI(3, 2) = "予熱コイル出口空気"
        TI(4, 2) = "デシカントロータ出口空気"
        TI(5, 2) = "加湿限界点"
        TI(6, 2) = "デシカント空気調和機出口空気"
        TI(7, 2) = "デシカントロータ通過後空気(還気側・補正前)"
        TI(8, 2) = ""
        TI(9, 2) = ""
        TI(10, 2) = "デシカントロータ通過後空気(外気側・補正前)"

        'ａｃｕデータの読み込み
        ret = SelectACUSub.Read_ACU_AirRevise()
        If ret < 0 Then
            rtn = ret
        Else

            'ａｃｃデータの読み込み
            ret = SelectACCSub.Read_ACC_AirRev()
            If ret < 0 Then
                rtn = ret
            Else

                '起動用データの読み込み
                Call FILOND.ONDGET()

                Call Init_spdSoufuu()
                Call Init_spdAirCond()

                ' The same ifilno variable is passed to ReadSDUrec and then to ReadHEYA.
                ret = ReadSDUrec(SDUDATA, SDUREC, ifilno)
                If ret < 0 Then
                    rtn = ret
                Else

                    ret = ReadHEYA(EXV, CalSw, ifilno)
                    If ret < 0 Then
                        rtn = ret
                    Else

                        ' The outside-air total is taken from room buffer 0 before CalAirCond uses
                        ' SDUDATA.
                        SDUDATA.Ventirate.OAtot = RoomBuf(0).ACN.OA

                        ' Picks the case i among 1 to 4 with the largest qm(i) + qm(i + 4),
                        ' breaking ties by the larger soDB(i - 1), starting from case 1. For
                        ' example, with qm(1..4) = 10, 12, 15, 11 and qm(5..8) = 5, 4, 2, 6, the
                        ' sums are 15, 16, 17, 17. Case 3 wins at i = 3, and i = 4 replaces it
                        ' only if soDB(3) > soDB(2).
                        sh = qm(1)

                        DB = Gbl_OND.Gbl_Mech_PlanCondMan.soDB(0)
                        Maxqn = 1

                        j = qm(5)

                        For i = 1 To 4
                            If (sh + j < qm(i) + qm(i + 4)) Or _
                            (sh + j = qm(i) + qm(i + 4) And DB < Gbl_OND.Gbl_Mech_PlanCondMan.soDB(i - 1)) Then
                                sh = qm(i)
                                j = qm(i + 4)
                                DB = Gbl_OND.Gbl_Mech_PlanCondMan.soDB(i - 1)
                                Maxqn = i
                            End If
                        Next i

                        ' SHc keeps the qm(i) part of the chosen case and THc its sum with qm(i +
                        ' 4). Maxqn holds the case index.
                        SHc = sh
                        THc = sh + j

                        Call recalcACU() ' ACUデータからA5X,A5XR,QAT,hatsugen,Tiを読み取る

                        Call CalAirCond(SDUDATA, AirCond, AcuForm, EXV) ' デシカント空気調和機状態点を計算

                        ret = Santei() '機器表(空調機)用データの選定

                        If ret < 0 Then
                            rtn = ret
                        Else

                            PVT_OutKind = 1

                            '空調機一覧表の表示と選定
                            If FrmActivateFlag <> 1 Then
                                Dim wKind As Short = 1 '1：デシカント空気調和機、2：デシカント換気外調機
                                ret = DispRefresh(wKind)
                                If ret < 0 Then
                                    rtn = ret
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If

        If Handle > 0 Then
            FileClose(Handle)
        End If

        Init_AceMUnt = rtn
        AppMain.GBLDebugTrace.ZZExit("Init_AceMUnt " & CStr(rtn))
        Exit Function

ErrorHandler:
        ' The error is raised again to the caller, FormActivate, with its message replaced by the
        ' file-error text for the ACU work file, and that caller's handler traces it.
        rtn = -2
        Err.Description = FILOPEN.FileErrorMessage(Err.Number, "作業用ファイル ACU")
        Err.Raise(Err.Number, Err.Source, Err.Description)
        frmACE.MDIEnabled = True

        Exit Function
    End Function


    '---------------------------------------------------------------------------------------
    '   機能     :吹き出し条件スプレッド初期化
    '
    '   機能説明 :吹出空気搬送条件表のスプレッドを初期化
    '
    '   　引数    :  なし
    '   　返り値  :  なし
    '
    '   備考     :
    '---------------------------------------------------------------------------------------
    Private Sub Init_spdSoufuu()

        AppMain.GBLDebugTrace.ZZEnt("Init_spdSoufuu")

        'コントロールセット

        '入力禁止
        spdSoufuu_Sheet1.Cells(0, 0, spdSoufuu_Sheet1.RowCount - 1, 10).Locked = True

        'マウス回転ｽﾄｯﾌﾟ
        spdTitle_Sheet1.Cells(0, 0, 0, 10).BackColor = System.Drawing.SystemColors.Control
        spdSoufuu.TabStop = False

        '背色ｾｯﾄ
        spdSoufuu_Sheet1.LockBackColor = System.Drawing.ColorTranslator.FromOle(&H80FFFF)
        spdSoufuuKei_Sheet1.LockBackColor = System.Drawing.ColorTranslator.FromOle(&H80FFFF)

        ' Makes the totals sheet's row header as wide as the first two column headers of the main
        ' sheet, so its columns line up under them.
        spdSoufuuKei_Sheet1.RowHeader.Columns(0).Width = spdSoufuu_Sheet1.ColumnHeader.Columns(0).Width + spdSoufuu_Sheet1.ColumnHeader.Columns(1).Width

        AppMain.GBLDebugTrace.ZZExit("Init_spdSoufuu")

    End Sub

    '---------------------------------------------------------------------------------------
    ' プロシージャ名 : cboBasicKashitsu_SelectedIndexChanged
    ' 機能           : 加湿形式の変更に合わせて加湿係数を設定する
    ' 引数           : eventSender As System.Object
    '                  eventArgs As System.EventArgs
    ' 備考           : 
    '---------------------------------------------------------------------------------------
    '
    Private Sub cboBasicKashitsu_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboBasicKashitsu.SelectedIndexChanged

        ' Ignores changes made while the form is being filled, such as the SelectedIndex set in
        ' DispBasicCond.
        If FrmActivateFlag <> 1 Then Exit Sub

        On Error GoTo ErrorHandler


        Dim shkashitu0 As Short
        Dim shkashitu1 As Short

        AppMain.GBLDebugTrace.ZZStart("frmMSDU:cboBasicKashitsu_Click")

        shkashitu0 = CShort(lblBasicKashitsuBak.Text)
        shkashitu1 = cboBasicKashitsu.SelectedIndex + 1

        ' The backup label is updated before the coefficient is set, so the next change sees this
        ' type as the previous one.
        lblBasicKashitsuBak.Text = CStr(shkashitu1)

        If (shkashitu1 = 1) Then

            txtKashiKou.Text = "1.00"

        Else
            txtKashiKou.Text = "0.40"

        End If

        ' The displayed text is parsed back with ChgVal, so SDUDATA holds the same rounded value
        ' the user sees.
        SDUDATA.Ventirate.Kashikou = CSng(Strf_.ChgVal((txtKashiKou.Text)))

        ' Cleared whenever the humidifier type changes the coefficient.
        SenzSDrawFlag = False

        Exit Sub

ErrorHandler:

        Call AppMain.GBLDebugTrace.TraceBack()
        Me.Enabled = True
        frmACE.MDIEnabled = True
    End Sub

    Private Sub cmdCANCEL_Click(ByVal EventSender As System.Object, ByVal EventArgs As System.EventArgs) Handles cmdCANCEL.Click

        On Error GoTo ErrorHandler

        AppMain.GBLDebugTrace.ZZStart("frmMSDU:cmdCANCEL_Click")

        'キャンセルボタンが押された時

        '元に戻す
        GBL_KEITOU = PVT_KeitouBk

        'ﾆｭｰだったら全部処理、処理
        frmMSelKeitoSDU.EndChildForm(False)

        ' Re-enables the MDI parent before closing. The error path does the same, so the parent is
        ' not left disabled.
        frmACE.MDIEnabled = True

        Me.Close()

        Exit Sub

ErrorHandler:
        Call AppMain.GBLDebugTrace.TraceBack()
        Me.Enabled = True
        frmACE.MDIEnabled = True

    End Sub

    '空気線図描画関数を呼ぶ
    Private Sub cmdExtend_Click(ByVal EventSender As System.Object, ByVal EventArgs As System.EventArgs) Handles cmdExtend.Click

        On Error GoTo ErrorHandler

        Dim ret As Short

        Dim wKeiKind As Integer
        Dim i As Short

        AppMain.GBLDebugTrace.ZZStart("frmMSDU:cmdExtend_Click")

        Cursor = Cursors.WaitCursor

        ' Set before FormLoad and Setstate, which may move the chart's bars.
        frmMSenzu.gblsExecActivated = False 'bar_changeで使われる

        'ここに空気線図の初期化処理
        Call frmMSenzu.FormLoad()

        frmMSenzu.OutKind = 2
        frmMSenzu.Show()

        ' Uses the system's own kind unless it is a PAC outside-air unit, which is always drawn as
        ' GAICHOKI_20103.
        wKeiKind = GBL_KEITOU.Syukei
        '↓外調機の場合は四制でいい　だってそもそもシステム参照できないし。
        If typAck.gblIsPacGaichoKi(GBL_KEITOU) Then
            wKeiKind = eKeiType.GAICHOKI_20103
        End If
        Call frmMSenzu.Setstate(wKeiKind, SDUDATA.Capacity.KeisanKubun)

        ret = Draw空気線図(frmMSenzu)

        'サイズ変更はしない
        frmMSenzu.Enabled = True
        Me.Cursor = Cursors.Default
        frmMSenzu.Cursor = Cursors.Default

        ' Copies entries 0 to 100 of EntalBuf field by field, so both arrays need at least 101
        ' elements. BMPSend receives this copy together with PVT_bmp2.
        For i = 0 To 100
            EntalBuf2(i).X = EntalBuf(i).X
            EntalBuf2(i).Y = EntalBuf(i).Y
            EntalBuf2(i).ARG = EntalBuf(i).ARG
            EntalBuf2(i).MojiText = EntalBuf(i).MojiText
            EntalBuf2(i).Flag = EntalBuf(i).Flag
            EntalBuf2(i).FType = EntalBuf(i).FType
        Next

        'デシカント空気線図ビットマップのセット
        frmMSenzu.BMPSend(PVT_bmp2, EntalBuf2)
        frmMSenzu.Picture1.Invalidate()

        Dim vScrollBarWidth As Object = SystemInformation.VerticalScrollBarWidth
        Dim SumahoWidthFactor As Single = 1.2 * frmMSenzu.Picture1.Width / (572 * DPIUtil.GBL_DPIFactorX - vScrollBarWidth)

        ' Keeps the horizontal scroll position and scrolls down by 100 pixels scaled by the
        ' vertical DPI factor.
        frmMSenzu.Panel1.AutoScrollPosition = New System.Drawing.Point(frmMSenzu.Panel1.AutoScrollPosition.X, CInt(100 * DPIUtil.GBL_DPIFactorY))

        Exit Sub

ErrorHandler:
        Call AppMain.GBLDebugTrace.TraceBack()
        Me.Enabled = True
        frmACE.MDIEnabled = True

    End Sub


    '---------------------------------------------------------------------------------------
    ' プロシージャ名 : cmdOK_Click
    ' 機能           : このフォームのOKボタン押下時に呼ばれる
    ' 引数           : eventSender As System.Object
    '                  eventArgs As System.EventArgs
    ' 備考           : 条件を保存して系統選択画面へ戻る。
    '---------------------------------------------------------------------------------------
    Private Sub cmdOK_Click(ByVal EventSender As System.Object, ByVal EventArgs As System.EventArgs) Handles cmdOK.Click

        ' Lets pending UI events run before the checks read label text.
        System.Windows.Forms.Application.DoEvents()

        On Error GoTo ErrorHandler

        Dim ret As Short
        Dim ifilno As Short
        Dim rtn As Short
        Dim filename As String

        AppMain.GBLDebugTrace.ZZStart("frmMSDU:cmdOK_Click")

        rtn = 0

        ' Only one warning is shown: if both labels read "＞", only the latent-efficiency warning
        ' appears. Choosing Cancel leaves the form open with nothing saved.
        If LblInequality.Text = "＞" Then

            If (MsgBox("デシカントローターの必要効率(潜熱)が効率(潜熱)(冷房)を上回っていますが終了してもよろしいですか。", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, "デシカント外調機算定") = MsgBoxResult.Cancel) Then
                Exit Sub
            End If

        ElseIf LblInequality2.Text = "＞" Then

            If (MsgBox("再生コイル加熱能力が再生温水の利用熱量を上回っていますが終了してもよろしいですか。", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, "デシカント外調機算定") = MsgBoxResult.Cancel) Then
                Exit Sub
            End If

        End If


        'デシカント表のみデータの再読み込みをかける
        If GBL_KEITOU.Syukei = eKeiType.GAICHOKI_20101 Or SDUDATA.Capacity.KeisanKubun = 3 Then
            If (tabMACU.SelectedIndex = 0 Or tabMACU.SelectedIndex = 2) Then
                Call tabMACU_SelectedIndexChanged(EventSender, EventArgs)
            End If
        Else
            If (tabMACU.SelectedIndex = 0 Or tabMACU.SelectedIndex = 3 Or tabMACU.SelectedIndex = 1 Or tabMACU.SelectedIndex = 5) Then
                Call tabMACU_SelectedIndexChanged(EventSender, EventArgs)
            End If
        End If

        '基本条件を印刷用変数
        Call getACUBasicCond()

        ret = Santei()


        ' FileClose with no arguments closes every file opened with FileOpen, so the file below is
        ' opened with no others still open.
        FileClose() '取りあえず

        '機器表用データのセーブ
        filename = GBL_WorkingDirectory & ".SDU"

        ' Opened for random writes with the SDU record length. FilePut then writes SDUDATA as
        ' record number SDUREC.
        ifilno = FILOPEN.FileOpenMan(filename, "RAND_W", TypAcsdu.SDUInformRecLength)
        ' settings/   .SDU  の作成

        If ifilno < 0 Then

            ' If the open fails, nothing is saved, but the form still ends through
            ' EndChildForm(True) and closes.
            rtn = -1
        Else
            'ファイルナンバーからSDUDATAに書き込む
            FilePut(ifilno, SDUDATA, SDUREC)
            FileClose(ifilno)

            ' Zeroed after closing so the check below does not close the file a second time.
            ifilno = 0
            ret = WriteHEYA()

            AppMain.GBL_Appli.GetActiveDocument.ModifiedFlag = True

            'デシカント外調機ファイルの再計算フラグ解除
            ret = SelectSDUSub.gResetSDUSanteiFlg(GBL_KEITOU.DiscrimNo, -1, -1, -1)

            'チェック
            GBL_KEITOU.SenteiFlag = JOKEN_CHK.SENTEI_OK
            ' The system record is marked as selected, copied to GBL_KEITOU_SDUP and written out.
            GBL_KEITOU_SDUP = GBL_KEITOU
            ret = KeitouSub.WriteKeitouInf(GBL_KEITOU)

        End If

        If ifilno > 0 Then

            FileClose(ifilno)

        End If


        'ﾆｭｰだったら全部処理、処理
        Call frmMSelKeitoSDU.EndChildForm(True)

        Me.Close()

        Exit Sub

ErrorHandler:
        Call AppMain.GBLDebugTrace.TraceBack()
        Me.Enabled = True
        frmACE.MDIEnabled = True
    End Sub
    '---------------------------------------------------------------------------------------
    ' プロシージャ名 : Activate
    ' 機能           : このフォームがアクティブ化されたときに呼ばれる
    ' 引数           : なし
    ' 備考           : 
    '---------------------------------------------------------------------------------------
    Public Sub FormActivate()

        ' 初期化済ならば初期化処理をスキップ。初期化処理では画面のサイズ変更がかかるため、サイズ変更中にデータのチェックをするような場合にActivatedイベントが発生すると
        ' サイジング処理が終わる前に初期化処理が走ってしまい、フォーカスの初期化などで本来のフォーカス移動処理と競合し
        ' 変なフォーカス移動が発生してしまう

        If FrmActivateFlag = 0 Then

            On Error GoTo ErrorHandler
            Dim ret As Short

            AppMain.GBLDebugTrace.ZZStart("frmMSDU:Activate")

            ret = Init_AceMUnt()

            ' The tables are shown after Init_AceMUnt has computed state points and selected
            ' equipment.
            Call mDispAirCondTabByCalc()

            Call SwitchDisp_U_C()

            '空調機１の選定表を初期表示する
            tabMACU.SelectedIndex = 0
            ' Tab 0 is selected and the layout resized before DoEvents, and the tab control is
            ' made visible only afterwards.
            Call Resize_Renamed()
            Call System.Windows.Forms.Application.DoEvents()

            '最初に表示してほしいタブを表示
            tabMACU.Visible = True
            pnlMACU(0).Visible = True

            frmACE.MDIEnabled = True
            Me.Activate()

            FrmActivateFlag = 1

        End If

        Exit Sub

ErrorHandler:
        Call AppMain.GBLDebugTrace.TraceBack()
        Me.Enabled = True
        frmACE.MDIEnabled = True
    End Sub
End Class
