Option Strict Off
Option Explicit On

Partial Module AceMPDsp

    '=========================================================================
    '機能      :パッケージ空調機データ読込（AceMPSubM.ACPReadMT の単体版）
    '           ACPDATA(1) の系統・室のレコード番号と方位を取得してから、方位の合うデータを読む
    '
    '戻値      :0 正常終了  -1 EOF  -2 ファイルエラー
    '
    '引数      :ACPDATA : IN,OUT : ACPデータ（DiscrimNo, RoomRecNo, houi は呼出し前に設定しておく）
    '           RecNo   : OUT    : 読込IDX番号（空きは書込用の番号）
    '           houi    : OUT    : 検索方位
    '=========================================================================
    Public Function ACPRead(ByRef ACPDATA() As typAcp.ACPInformRec, ByRef RecNo() As Short, ByRef houi() As Short) As Short
        ' Returns 0 on success, -1 when the working file cannot be opened, or the negative value
        ' from ACPRecGet, which skips the file step entirely; a VB error is raised again rather
        ' than returned.
        Dim flno As Short
        Dim i, j, RECNUM As Short

        ' ACPRecGet's return value replaces this 0, and any negative value from it jumps to the
        ' exit label before the file is opened.
        ACPRead = 0
        On Error GoTo ACPRead_1
        GBLDebugTrace.ZZEnt("ACPRead")

        ' ACPRecGet fills RecNo and houi from the system and room numbers in ACPDATA(1), so only
        ' element 1 needs those fields before the call, along with each element's houi used in the
        ' match below.
        ACPRead = SelRoomSub.ACPRecGet(ACPDATA(1).DiscrimNo, ACPDATA(1).RoomRecNo, RecNo, houi)
        If ACPRead < 0 Then GoTo ACPRead_2

        ' The record length comes from element 0, which only supplies the structure size; the data
        ' records live in elements 1 and up.
        flno = FILOPEN.FileOpenMan(gblAce.GBL_WorkingDirectory & ".ACP", "RAND_RW", Len(ACPDATA(0)))
        If flno < 0 Then
            ACPRead = -1
            GoTo ACPRead_2
        End If

        ' One upper bound serves ACPDATA, houi and RecNo alike, so ACPDATA must have at least
        ' UBound(RecNo) elements.
        RECNUM = UBound(RecNo)
        For i = 1 To RECNUM
            For j = 1 To RECNUM
                ' A houi of -1 ends the list of found directions, so entries after it are never
                ' compared.
                If houi(j) = -1 Then Exit For
                If ACPDATA(i).houi = houi(j) Then
                    ' A matching direction with RecNo -1 has no file record, so the search goes on
                    ' to later j, and ACPDATA(i) stays unchanged if none is found. Example:
                    ' ACPDATA(2).houi = 3, houi(1..3) = 1, 3, -1 and RecNo(2) = 9: j = 1 fails, j
                    ' = 2 matches, and record 9 is read into ACPDATA(2).
                    If RecNo(j) <> -1 Then
                        FileGet(flno, ACPDATA(i), RecNo(j))
                        Exit For
                    End If
                End If
            Next j
        Next i

' Both the normal path and the early exits end here; flno is still 0 when the open was skipped, so
' nothing is closed in that case.
ACPRead_2:
        If flno > 0 Then FileClose(flno)
        GBLDebugTrace.ZZExit("ACPRead " & CStr(ACPRead))
        Exit Function

ACPRead_1:
        ' The -2 is set before the raise, but the caller receives an exception whose message names
        ' the working ACP file, not this return value.
        ACPRead = -2
        If flno > 0 Then FileClose(flno)
        Err.Description = FileErrorMessage(Err.Number, "作業用ファイル ACP")
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function

    '=========================================================================
    '機能      :パッケージ空調機データ書込（AceMPSubM.ACPWriteMT の単体版）
    '
    '戻値      :0 正常終了  -1 EOF  -2 ファイルエラー
    '
    '引数      :ACPDATA : IN     : 書込データ
    '           RecNo   : IN,OUT : 書込IDX番号（使った番号は -1 になる）
    '=========================================================================
    Public Function ACPWrite(ByRef ACPDATA() As typAcp.ACPInformRec, ByRef RecNo() As Short) As Short
        Dim ACPInfRec As typAcp.ACPInformRec
        Dim ACPRecNum As Short
        Dim flno, RECNUM, i, ROWNO As Short

        ACPWrite = 0
        On Error GoTo ACPWrite_1
        GBLDebugTrace.ZZEnt("ACPWrite")

        ' The length comes from element 1 here but from element 0 in ACPRead; both are the same
        ' structure type, so the record length is the same.
        flno = FILOPEN.FileOpenMan(gblAce.GBL_WorkingDirectory & ".ACP", "RAND_RW", Len(ACPDATA(1)))
        If flno < 0 Then
            ACPWrite = -1
            GoTo ACPWrite_2
        End If

        RECNUM = UBound(RecNo)
        ' ROWNO walks RecNo apart from i, so each element with a direction takes the next free
        ' number. Example: houi of elements 1-3 = 1, -1, 2 and RecNo = 5, 6, 8 writes element 1 to
        ' record 5 and element 3 to record 6, which leaves 8 for the deletion pass.
        ROWNO = 1
        For i = 1 To RECNUM
            If ACPDATA(i).houi = -1 Then Continue For
            ' ROWNO advances only after a write, so once RecNo(ROWNO) is -1, no later element in
            ' this loop is written either.
            If RecNo(ROWNO) = -1 Then Continue For
            ACPDATA(i).setDataForFilePut()
            FilePut(flno, ACPDATA(i), RecNo(ROWNO))
            ' Setting the used number to -1 is how the deletion loop below tells consumed numbers
            ' from unused ones.
            RecNo(ROWNO) = -1
            ROWNO = ROWNO + 1
        Next i

        ' 使われなかったファイル内のレコードは削除マーク（DiscrimNo -1）にする
        ACPRecNum = LOF(flno) / Len(ACPDATA(0))
        For i = 1 To RECNUM
            ' VB And does not short-circuit, so both tests always run. What is written back is
            ' ACPDATA(i) with DiscrimNo -1, not the record just read; ACPInfRec only supplies the
            ' MakerRecNo passed to MKIRECDEL. The caller's ACPDATA(i) also keeps the -1.
            If RecNo(i) <> -1 And RecNo(i) <= ACPRecNum Then
                FileGet(flno, ACPInfRec, RecNo(i))
                MKIRECDEL(ACPInfRec.MakerRecNo)
                ACPDATA(i).DiscrimNo = -1
                ACPDATA(i).setDataForFilePut()
                FilePut(flno, ACPDATA(i), RecNo(i))
            End If
        Next i

ACPWrite_2:
        If flno > 0 Then FileClose(flno)
        GBLDebugTrace.ZZExit("ACPWrite " & CStr(ACPWrite))
        Exit Function

ACPWrite_1:
        ACPWrite = -2
        If flno > 0 Then FileClose(flno)
        Err.Description = FileErrorMessage(Err.Number, "作業用ファイル ACP")
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function

    '=========================================================================
    '機能      :設計温湿度・効率計算用の空気状態を得る（AceMPSubM.GetDBWBMT で計算する）
    '
    '戻値      :0 正常終了  負 室データ読込エラー
    '
    '引数      :itype : IN     : 3-集計モード（選択室から求める） それ以外-RCR の室条件
    '           IMSG  : IN     : 0-送風量小チェックしない 1-チェックする
    '           ACPI  : IN,OUT : ACPデータ（Plan を更新）
    '           RCR   : IN     : 室データ
    '           RZR   : IN     : ゾーンデータ
    '=========================================================================
    Public Function GetDBWB(ByRef itype As Short, ByRef IMSG As Short, ByRef ACPI As typAcp.ACPInformRec, ByRef RCR As typAcr.RoomConditionRec, ByRef RZR As typAcz.RoomZoneRec) As Short
        ' ACPM is a different record type, so only houi and Plan are copied across; no other field
        ' of ACPI is read or changed.
        Dim ACPM As typAcp.ACPMInformRec

        ' GetDBWBMT は方位と Plan だけを使う
        ACPM.houi = ACPI.houi
        ACPM.Plan = ACPI.Plan
        GetDBWB = AceMPSubM.GetDBWBMT(itype, IMSG, ACPM, RCR, RZR)
        ' GetDBWBMT's results reach the caller only through this copy of Plan, and its return
        ' value is passed back unchanged.
        ACPI.Plan = ACPM.Plan
    End Function

    '=========================================================================
    '機能      :系統に接続されている外気量の総計を室データに設定する（AceMPSubM.GetQrMT で計算する）
    '
    '戻値      :0 正常終了
    '
    '引数      :itype   : IN     : 2-室データを変更しない
    '           ACPI    : IN     : ACPデータ(1～5)
    '           RCR     : IN,OUT : 室データ（ACV(0).Qr, Qrh）
    '           RZR     : IN     : ゾーンデータ
    '=========================================================================
    Public Function GetQr(ByRef itype As Short, ByRef ACPI() As typAcp.ACPInformRec, ByRef RCR As typAcr.RoomConditionRec, ByRef RZR As typAcz.RoomZoneRec) As Short
        ' ACPM(5) has elements 0-5; element 0 stays at its default, and ACPI must have elements up
        ' to 5.
        Dim ACPM(5) As typAcp.ACPMInformRec
        Dim i As Short

        ' GetQrMT は方位と Plan だけを使う
        For i = 1 To 5
            ACPM(i).houi = ACPI(i).houi
            ACPM(i).Plan = ACPI(i).Plan
        Next i
        ' GetQrMT's return value is discarded, so GetQr returns 0 whatever that call reports.
        Call AceMPSubM.GetQrMT(itype, ACPM, RCR, RZR)
        GetQr = 0
    End Function

    '=========================================================================
    '機能      :入力値のエラーチェック（AceMPSubM.ACPMErrMsg で判定し frmMACPin に表示する）
    '
    '戻値      :なし
    '
    '引数      :ERNO  : IN     : メッセージ番号
    '           value : IN,OUT : 入力値（エラー時 MSFLG<>0 なら svalue に戻す）
    '           svalue: IN     : 戻し値
    '           erdat : IN     : 範囲（1:下限 2:上限）
    '           MSFLG : IN     : 0-メッセージ表示しない
    '           ERFLG : OUT    : 0-正常 1,2-エラー
    '=========================================================================
    Public Sub ACPErrMsg(ByRef ERNO As Short, ByRef value As Double, ByRef svalue As Double, ByRef erdat() As Double, ByRef MSFLG As Short, ByRef ERFLG As Short)
        ' The form is passed to AceMPSubM before each delegated call, here and in dispACPErrMsg,
        ' so AceMPSubM's messages appear on frmMACPin.
        Call AceMPSubM.SetFrmMACP(frmMACPin)
        Call AceMPSubM.ACPMErrMsg(ERNO, value, svalue, erdat, MSFLG, ERFLG)
    End Sub

    '=========================================================================
    '機能      :メッセージを frmMACPin のメッセージ欄に表示する（文言は AceMPSubM.dispACPMErrMsg）
    '
    '戻値      :なし
    '
    '引数      :ERNO    : IN : メッセージ番号
    '           erdat   : IN : 範囲（1:下限 2:上限）
    '           beepflg : IN : 1-ビープを鳴らす
    '=========================================================================
    Public Sub dispACPErrMsg(ByRef ERNO As Short, ByRef erdat() As Double, ByRef beepflg As Short)
        Call AceMPSubM.SetFrmMACP(frmMACPin)
        Call AceMPSubM.dispACPMErrMsg(ERNO, erdat, beepflg)
    End Sub

    '=========================================================================
    '機能      :設計仕様の項目入力後の処理
    '           形式(1)・補助熱源(13)・加湿器(19)・外気カット時刻(22) は機器を選定し直して全項目を再表示、
    '           それ以外は入力値を選定データと照合してその項目を再表示する
    '
    '戻値      :0 正常終了  負 エラー
    '
    '引数      :itype  : IN     : 機器の種類
    '           IDSP   : IN     : 表示区分
    '           ikno   : IN     : 入力項目番号
    '           YK, XK : IN     : 入力項目の有無
    '           ACPDATA: IN,OUT : ACPデータ
    '           ACPSDR : IN,OUT : 選定データ
    '           IERR   : IN,OUT : エラーステータス
    '=========================================================================
    Public Function ACPSKeyIn(ByRef itype As Short, ByRef IDSP As Short, ByRef ikno As Short, ByRef YK() As Short, ByRef XK() As Short, ByRef ACPDATA As typAcp.ACPInformRec, ByRef ACPSDR As typAcps.ACPSelectDataRec, ByRef IERR() As Short) As Short
        ' RSU spans 0-22 so that SetGD can use item numbers 1-22 as indices directly.
        Dim RSU(22) As Double
        Dim rtn As Short

        GBLDebugTrace.ZZEnt("ACPSKeyIn")
        Select Case ikno
            ' For these items the machine is selected again, and ACPSDisp gets item 0 so that it
            ' redraws every item, not just ikno.
            Case 1, 13, 19, 22
                rtn = ReSelectACP(itype, ACPDATA, ACPSDR, IERR)
                If rtn >= 0 Then rtn = ACPSDisp(itype, IDSP, 0, YK, XK, ACPDATA, ACPSDR, IERR)
            Case Else
                ' With itype 1, SetGD reads the stored field for ikno from ACPDATA into RSU(ikno),
                ' rounded. The value checked is therefore the one already in ACPDATA, and
                ' KeyInCheck then checks only that item.
                Call SetGD(1, ikno, ACPDATA, RSU)
                rtn = KeyInCheck(ikno, RSU, ACPDATA, ACPSDR, IERR)
                ' The redisplay runs only when the check returned zero or more; otherwise the
                ' negative code is returned without redrawing.
                If rtn >= 0 Then rtn = ACPSDisp(itype, IDSP, ikno, YK, XK, ACPDATA, ACPSDR, IERR)
        End Select
        ACPSKeyIn = rtn
        GBLDebugTrace.ZZExit("ACPSKeyIn " & CStr(rtn))
    End Function

    '=========================================================================
    '機能      :計算値・選定の項目入力後の処理
    '           形式(1)・高低差(2)・冷媒相当配管長(3) は能力の補正が変わるので機器を選定し直して再表示する
    '
    '戻値      :0 正常終了  負 エラー
    '
    '引数      :itype  : IN     : 機器の種類
    '           IDSP   : IN     : 表示区分
    '           ikno   : IN     : 入力項目番号
    '           ACPDATA: IN,OUT : ACPデータ
    '           ACPSDR : IN,OUT : 選定データ
    '           IERR   : IN,OUT : エラーステータス
    '=========================================================================
    Public Function AHPP2KeyIn(ByRef itype As Short, ByRef IDSP As Short, ByRef ikno As Short, ByRef ACPDATA As typAcp.ACPInformRec, ByRef ACPSDR As typAcps.ACPSelectDataRec, ByRef IERR() As Short) As Short
        Dim rtn As Short

        GBLDebugTrace.ZZEnt("AHPP2KeyIn")
        ' IDSP and ikno are not used, so every item on this screen triggers a new selection.
        rtn = ReSelectACP(itype, ACPDATA, ACPSDR, IERR)
        If rtn >= 0 Then Call AHPP2Disp(ACPDATA)
        AHPP2KeyIn = rtn
        GBLDebugTrace.ZZExit("AHPP2KeyIn " & CStr(rtn))
    End Function

    '=========================================================================
    '機能      :機器の選定をやり直す（選定なしは形番 "********"、IERR(2)=1）
    '
    '戻値      :0 正常終了  負 エラー
    '=========================================================================
    Private Function ReSelectACP(ByRef itype As Short, ByRef ACPDATA As typAcp.ACPInformRec, ByRef ACPSDR As typAcps.ACPSelectDataRec, ByRef IERR() As Short) As Short
        Dim iSelErr As Short

        ' IERR(2) is cleared first so a previous failure does not persist. KeyInCheck, on entry,
        ' treats IERR(2) = 1 as "no machine" and skips all checks.
        IERR(2) = 0
        ReSelectACP = SelectAcpSub.SelectACP(ACPDATA, ACPSDR, iSelErr)
        ' iSelErr -1 means no machine was found. The model field gets the placeholder and
        ' compressor power is zeroed, but SelectACP's return value is still returned.
        If iSelErr = -1 Then
            IERR(2) = 1
            ACPDATA.Machine.Kataban = "********"
            ACPDATA.Machine.CompreskW = 0
        ElseIf itype = 4 And ACPDATA.Plan.StSyurui = 0 Then
            ACPDATA.Machine.Steam = 0
            ACPDATA.Machine.StkW = 0
        End If
    End Function

    '=========================================================================
    '機能      :外気カット時刻 hour の冷房負荷 qm と冷房能力 Hc を求め直す
    '
    '戻値      :なし
    '
    '引数      :ACPDATA : IN,OUT : ACPデータ
    '           hour    : IN     : 時刻（1:9時 2:12時 3:14時 4:16時）
    '           ACPNum  : IN     : 機器番号（GBL_qmsyukei, GBL_qmOA の列）
    '=========================================================================
    Public Sub RecalGaiki(ByRef ACPDATA As typAcp.ACPInformRec, ByRef hour As Short, ByRef ACPNum As Short)
        Dim qmk As Integer

        GBLDebugTrace.ZZEnt("RecalGaiki")
        ' Both tables are indexed by hour, then by unit number, and their sum is stored as an
        ' Integer.
        qmk = gblAcps.GBL_qmsyukei(hour, ACPNum) + gblAcps.GBL_qmOA(hour, ACPNum)
        ' Plan.n must be nonzero (IinitACPDATA sets it to 1). Example: qmk 10000 with n 2 gives
        ' 5000 before AROUND and CInt.
        ACPDATA.Plan.qm = CInt(Round.AROUND(qmk / ACPDATA.Plan.n, 1))
        ' Hc = qm × cK4 × cK5, the same product ACPKDisp prints; with qm 5000 and both factors
        ' 1.05 it is 5512.5 before rounding.
        ACPDATA.Plan.Hc = RoundAce.RoundExtention(CInt(Round.AROUND(ACPDATA.Plan.qm * ACPDATA.Plan.cK4 * ACPDATA.Plan.cK5, 1)), 1)
        GBLDebugTrace.ZZExit("RecalGaiki")
    End Sub

    '=========================================================================
    '機能      :入力項目 ikno の範囲を選定データから求める
    '
    '戻値      :なし
    '
    '引数      :iSyu  : IN  : 機器の種類
    '           ACPI  : IN  : ACPデータ
    '           ACPD  : IN  : 選定データ
    '           ikno  : IN  : 9-送風機電動機出力 10-送風量 11-機外静圧 12-屋外電動機出力
    '           DwLim : OUT : 1-下限 2-上限
    '=========================================================================
    Public Sub GetLimits(ByRef iSyu As Short, ByRef ACPI As typAcp.ACPInformRec, ByRef ACPD As typAcps.ACPSelectDataRec, ByRef ikno As Integer, ByRef DwLim() As Double)
        ' Only DwLim(1) and DwLim(2) are set; an ikno outside 9-12 leaves DwLim untouched.
        ' KeyInCheck calls this for item 10.
        Select Case ikno
            Case 9
                ' Any Kata other than 1 takes the Dct fields; Kata 1 takes the Dir fields.
                If ACPI.Plan.Kata <> 1 Then
                    DwLim(1) = DROUND(ACPD.VeDctkWmin, 100)
                    DwLim(2) = DROUND(ACPD.VeDctkWmax, 100)
                ElseIf ACPD.VeDirkWmax <> 0 Then
                    DwLim(1) = DROUND(ACPD.VeDirkWmin, 100)
                    DwLim(2) = DROUND(ACPD.VeDirkWmax, 100)
                Else
                    DwLim(1) = 0
                    DwLim(2) = DROUND(ACPD.VeDirkWmin, 100)
                End If
            Case 10
                If ACPI.Plan.Kata = 1 Then
                    DwLim(1) = ACPD.VeDirQmin
                    DwLim(2) = ACPD.VeDirQmax
                Else
                    ' Without Kata 1, only VeDctQ bounds the air volume, from 0.
                    DwLim(1) = 0
                    DwLim(2) = ACPD.VeDctQ
                End If
            Case 11
                ' For type 4, Kata 9 and 10 set only an upper limit; every other case, including
                ' other types, uses VeDctPmin..VeDctPmax. KeyInCheck item 11 covers fewer Kata
                ' values than this.
                If iSyu = 4 And ACPI.Plan.Kata = 9 Then
                    DwLim(1) = 0
                    DwLim(2) = ACPD.VeDctPmin
                ElseIf iSyu = 4 And ACPI.Plan.Kata = 10 Then
                    DwLim(1) = 0
                    DwLim(2) = ACPD.VeDctPmax
                Else
                    DwLim(1) = ACPD.VeDctPmin
                    DwLim(2) = ACPD.VeDctPmax
                End If
            Case 12
                ' Item 12 ranges from 0 up to VeOkW, rounded with DROUND(..., 100).
                DwLim(1) = 0
                DwLim(2) = DROUND(ACPD.VeOkW, 100)
        End Select
    End Sub

    '=========================================================================
    '機能      :画面 name の入力項目の有無（1:あり 0:なし）を XY(項目番号) に設定する
    '           AHPP5: 空気熱源の設計仕様  WCPP2: 水冷式の設計仕様
    '
    '戻値      :なし
    '=========================================================================
    Public Sub SetInputDataXY(ByRef name As String, ByRef XY() As Short)
        Dim items As String
        Dim i As Short

        ' The X and Y names of a screen give the same item list, so both arrays end up identical.
        Select Case name
            Case "AHPP5KeyInX", "AHPP5KeyInY"
                ' Each number is wrapped in commas so that InStr matches whole numbers only; ",1,"
                ' is not found inside ",11,".
                items = ",1,2,6,7,8,9,10,11,12,13,14,15,16,17,18,19,20,21,"
            Case "WCPP2KeyInX", "WCPP2KeyInY"
                items = ",1,2,3,4,5,6,7,9,10,11,13,14,15,16,17,18,19,20,21,"
            Case Else
                ' An unknown name leaves a bare comma, so every XY element becomes 0.
                items = ","
        End Select
        ' No list contains 0, so XY(0) is always set to 0.
        For i = 0 To UBound(XY)
            If InStr(items, "," & CStr(i) & ",") > 0 Then
                XY(i) = 1
            Else
                XY(i) = 0
            End If
        Next i
    End Sub

    '=========================================================================
    '機能      :基本条件（冷暖房能力・加湿量・空気状態）の表示
    '
    '戻値      :なし
    '
    '引数      :ACPDATA : IN,OUT : ACPデータ（加湿量 Gs を設定）
    '=========================================================================
    Public Sub ACPKDisp(ByRef ACPDATA As typAcp.ACPInformRec)
        Dim byStrs1 As String
        Dim x As String = ""
        Dim stTBD, s1 As Double
        Dim strGS As String = ""
        Dim strT As String
        Dim strX As String = ""
        Dim strOAHx As String
        Dim blnGS2 As Boolean = False

        GBLDebugTrace.ZZEnt("ACPKDisp")
        ' FrmActivateFlag is held at 0 while controls are filled and set back to 1 at the end; no
        ' error handler restores it if a step fails.
        frmMACPin.FrmActivateFlag = 0

        '冷房能力
        frmMACPin.txtPlanK(0).Text = Strf_.strform(ACPDATA.Plan.cK4, 4, 2)
        frmMACPin.txtPlanK(1).Text = Strf_.strform(ACPDATA.Plan.cK5, 4, 2)
        frmMACPin.lblPlanHc(0).Text = "　   ＝" & Strf_.strform(ACPDATA.Plan.cK4, 4, 2) & "×" & Strf_.strform(ACPDATA.Plan.cK5, 4, 2) & "×" & Strf_.strform(W_to_kW(ACPDATA.Plan.qm), 7, 3)
        frmMACPin.lblPlanHc(1).Text = "　   ≒" & Strf_.strform(W_to_kW(ACPDATA.Plan.Hc), 5, 1)

        '暖房能力
        frmMACPin.txtPlanK(2).Text = Strf_.strform(ACPDATA.Plan.hK4, 4, 2)
        frmMACPin.txtPlanK(3).Text = Strf_.strform(ACPDATA.Plan.hK5, 4, 2)
        frmMACPin.lblPlanHh(0).Text = "　   ＝" & Strf_.strform(ACPDATA.Plan.hK4, 4, 2) & "×" & Strf_.strform(ACPDATA.Plan.hK5, 4, 2) & "×" & Strf_.strform(W_to_kW(ACPDATA.Plan.Qh), 7, 3)
        frmMACPin.lblPlanHh(1).Text = "　   ≒" & Strf_.strform(W_to_kW(ACPDATA.Plan.hh), 5, 1)

        '加湿量
        If ACPDATA.Plan.kashituFlag = 0 Then
            strOAHx = LTrim(CStr(ACPDATA.Plan.OA(1) + ACPDATA.Plan.OAforGS))
            frmMACPin.chkKashitsu.CheckState = System.Windows.Forms.CheckState.Unchecked
        Else
            strOAHx = LTrim(CStr(ACPDATA.Plan.OA(1)))
            frmMACPin.chkKashitsu.CheckState = System.Windows.Forms.CheckState.Checked
        End If
        strT = Strf_.strform(ACPDATA.Plan.xi, 7, 4)
        ' strX, x, strGS and blnGS2 are passed in here and then used to build the formula labels
        ' below.
        Call ACPInpRoom.gGetExpressOAX(ACPDATA.Plan, strOAHx, strX, x, strGS, blnGS2)
        frmMACPin.lblSenGs(0).Text = "   ＝1.2×" & strOAHx & "×(" & strT & "－" & x & ")"

        If ACPDATA.Plan.kashituFlag = 0 Then
            stTBD = ACPInpRoom.gdGetKasitsuOA(ACPDATA.Plan)
            ' The second term is 1.2 × OaforGs2 × (xi − woX); for example, 100 × (0.0090 − 0.0020)
            ' gives 0.84.
            s1 = 1.2 * ACPDATA.Plan.OaforGs2 * (ACPDATA.Plan.xi - ACPDATA.Plan.woX)
        Else
            stTBD = 1.2 * ACPDATA.Plan.OA(1) * (ACPDATA.Plan.xi - ACPInpRoom.gsGetKasitsuX(ACPDATA.Plan))
            s1 = 0
        End If
        ' Gs is written back to ACPDATA, so this display also changes the data it shows.
        ACPDATA.Plan.Gs = DROUND(stTBD + s1, 10)
        byStrs1 = LTrim(Str(ACPDATA.Plan.Gs))
        ' Str drops the leading zero of a fraction, so 0.84 prints as ".84" and gets "0" put in
        ' front.
        If ACPDATA.Plan.Gs > 0 And ACPDATA.Plan.Gs < 1 Then
            byStrs1 = "0" & byStrs1
        End If
        frmMACPin.lblSenGs(1).Text = "   ＝" & byStrs1

        ' 二段目の式の欄は空気熱源の画面にのみある
        If ACPDATA.Syurui <> 1 Then
            ' The result label moves down to make room for the second-line formula, and both
            ' positions are scaled by GBL_DPIFactorY.
            If blnGS2 = True Then
                frmMACPin.lblSenGs(1).Top = 61 * GBL_DPIFactorY
                frmMACPin.lblSenGs2.Visible = True
                frmMACPin.lblSenGs2.Text = "     ＋1.2×" & strX & "×(" & strT & "－" & Strf_.strform(strGS, 7, 4) & ")"
            Else
                frmMACPin.lblSenGs(1).Top = 48 * GBL_DPIFactorY
                frmMACPin.lblSenGs2.Visible = False
                frmMACPin.lblSenGs2.Text = ""
            End If
        End If

        '空気状態
        frmMACPin.lblPlanDBi(0).Text = Strf_.Strf(ACPDATA.Plan.AcCEDB, 4, 1)
        frmMACPin.lblPlanWBi(0).Text = Strf_.Strf(ACPDATA.Plan.AcCEWB, 4, 1)
        frmMACPin.lblPlanDBi(1).Text = Strf_.Strf(ACPDATA.Plan.AcHEDB, 4, 1)
        frmMACPin.lblPlanWBi(1).Text = Strf_.Strf(ACPDATA.Plan.AcHEWB, 4, 1)

        ' The last argument is -1 here and in AHPP4Disp, while AHPP2Disp passes Syurui.
        Call gDisableDispByCalc(frmMACPin, System.Reflection.MethodBase.GetCurrentMethod().Name, ACPDATA.Plan.KeisanKubun, -1)
        frmMACPin.FrmActivateFlag = 1
        GBLDebugTrace.ZZExit("ACPKDisp")
    End Sub

    '=========================================================================
    '機能      :計算値・選定（形式・計算値・設計値・選定機種）の表示
    '
    '戻値      :なし
    '
    '引数      :ACPDATA : IN : ACPデータ
    '=========================================================================
    Public Sub AHPP2Disp(ByRef ACPDATA As typAcp.ACPInformRec)
        Dim Umin, Umax, Rmax As Integer

        GBLDebugTrace.ZZEnt("AHPP2Disp")
        frmMACPin.FrmActivateFlag = 0

        '形式
        frmMACPin.cboKatashiki2.SelectedIndex = ACPDATA.Plan.Kata - IIf(ACPDATA.Syurui = 4, 1, 2)
        '計算値
        frmMACPin.lblHc2.Text = Strf_.strform(W_to_kW(ACPDATA.Plan.Hc), 5, 1)
        frmMACPin.lblHh2.Text = Strf_.strform(W_to_kW(ACPDATA.Plan.hh), 5, 1)
        '設計値
        frmMACPin.txtKouteisa.Text = Strf_.strform(ACPDATA.Plan.Kouteisa, 6, 1)
        frmMACPin.txtHaikan.Text = Strf_.strform(ACPDATA.Plan.haikan, 6, 1)
        frmMACPin.lblCompPlace2.Text = COMPPOS(ACPDATA.Machine.CompresPos)
        frmMACPin.lblHz2.Text = CStr(ACPDATA.Plan.Hz)
        '選定
        frmMACPin.lblSenKataban.Text = ACPDATA.Machine.Kataban
        frmMACPin.lblSenCapa(0).Text = Strf_.strform(W_to_kW(ACPDATA.Machine.CapaC), 5, 1)
        frmMACPin.lblSenCapa(1).Text = Strf_.strform(W_to_kW(ACPDATA.Machine.CapaH), 5, 1)
        ' Any nonzero Hojo counts as present; txtSHkW is filled below either way and is only
        ' hidden when Hojo is 0.
        If ACPDATA.Plan.Hojo = 0 Then
            frmMACPin.optSupportHeater(0).Checked = True
            frmMACPin.lblSupportHeater.Text = "無"
            frmMACPin.txtSHkW.Visible = False
        Else
            frmMACPin.optSupportHeater(1).Checked = True
            frmMACPin.lblSupportHeater.Text = "有"
            frmMACPin.txtSHkW.Visible = True
        End If
        frmMACPin.txtSHkW.Text = Strf_.strform(ACPDATA.Machine.hekW, 5, 1)
        frmMACPin.lblSenCMPkW.Text = Strf_.strform(ACPDATA.Machine.CompreskW, 5, 2)
        ' GetNagasa derives the length range from compressor power; KeyInCheck uses the same call
        ' for item 6 limits.
        Call SelectAcpSub.GetNagasa(ACPDATA.Machine.CompreskW, Umin, Umax, Rmax)
        frmMACPin.lblSenRMax(0).Text = CStr(Rmax)
        frmMACPin.lblSenRMax(1).Text = CStr(Umin) & "～" & CStr(Umax)

        Call gDisableDispByCalc(frmMACPin, System.Reflection.MethodBase.GetCurrentMethod().Name, ACPDATA.Plan.KeisanKubun, ACPDATA.Syurui)
        frmMACPin.FrmActivateFlag = 1
        GBLDebugTrace.ZZExit("AHPP2Disp")
    End Sub

    '=========================================================================
    '機能      :外気・室内吸込条件の表示
    '
    '戻値      :なし
    '
    '引数      :ACPDATA : IN : ACPデータ
    '=========================================================================
    Public Sub AHPP4Disp(ByRef ACPDATA As typAcp.ACPInformRec)
        GBLDebugTrace.ZZEnt("AHPP4Disp")
        frmMACPin.FrmActivateFlag = 0

        '外気温度
        frmMACPin.cboOAHour.SelectedIndex = ACPDATA.Plan.hour - 1
        frmMACPin.lblCalcOndo(0).Text = Strf_.Strf(Gbl_Mech_PlanCondMan.soDB(ACPDATA.Plan.hour - 1), 5, 1)
        frmMACPin.lblCalcOndo(1).Text = Strf_.Strf(Gbl_Mech_PlanCondMan.soWB(ACPDATA.Plan.hour - 1), 5, 1)
        frmMACPin.lblCalcOndo(2).Text = Strf_.Strf(Gbl_Mech_PlanCondMan.woDB, 5, 1)
        frmMACPin.lblCalcOndo(3).Text = Strf_.Strf(Gbl_Mech_PlanCondMan.woWB, 5, 1)
        '室内吸込空気温度
        frmMACPin.lblCalcOndo(4).Text = Strf_.Strf(ACPDATA.Plan.AcCDB, 5, 1)
        frmMACPin.lblCalcOndo(5).Text = Strf_.Strf(ACPDATA.Plan.AcCWB, 5, 1)
        frmMACPin.lblCalcOndo(6).Text = Strf_.Strf(ACPDATA.Plan.AcHDB, 5, 1)
        frmMACPin.lblCalcOndo(7).Text = Strf_.Strf(ACPDATA.Plan.AcHWB, 5, 1)

        ' 全熱交換器の欄は空気熱源の画面にのみある
        If ACPDATA.Syurui <> 1 Then
            ' With Option Strict Off the number converts to CheckState: 0 unchecked, 1 checked, 2
            ' indeterminate.
            frmMACPin.chkZenKokan.CheckState = ACPDATA.Plan.ZenFlag
            frmMACPin.txtKoritsuC.Text = Strf_.strform(ACPDATA.Plan.KouritsuC, 5, 1)
            frmMACPin.txtKoritsuH.Text = Strf_.strform(ACPDATA.Plan.KouritsuH, 5, 1)
            frmMACPin.lblCalcOndo8.Text = Strf_.Strf(ACPDATA.Plan.AcCHADB, 5, 1)
            frmMACPin.lblCalcOndo9.Text = Strf_.Strf(ACPDATA.Plan.AcCHAWB, 5, 1)
            frmMACPin.lblCalcOndo10.Text = Strf_.Strf(ACPDATA.Plan.AcHHADB, 5, 1)
            frmMACPin.lblCalcOndo11.Text = Strf_.Strf(ACPDATA.Plan.AcHHAWB, 5, 1)
        End If

        Call gDisableDispByCalc(frmMACPin, System.Reflection.MethodBase.GetCurrentMethod().Name, ACPDATA.Plan.KeisanKubun, -1)
        frmMACPin.FrmActivateFlag = 1
        GBLDebugTrace.ZZExit("AHPP4Disp")
    End Sub

    '=========================================================================
    '機能      :空気熱源の装置情報データ表示（水冷式は WCPSDisp）
    '
    '戻値      :なし
    '
    '引数      :ACPDATA : IN : ACPデータ
    '=========================================================================
    Public Sub AHPSDisp(ByRef ACPDATA As typAcp.ACPInformRec)
        ' Unlike the other displays, this one neither toggles FrmActivateFlag nor traces entry and
        ' exit.
        frmMACPin.lblHc.Text = Strf(W_to_kW(ACPDATA.Plan.Hc), 5, 1)
        frmMACPin.lblHh.Text = Strf(W_to_kW(ACPDATA.Plan.hh), 5, 1)
    End Sub

    '=========================================================================
    '機能      :フォームの表示中のタブページにあるテキストボックスを空にする
    '
    '戻値      :なし
    '
    '引数      :frm : IN : フォーム（tabMACP を持つ）
    '=========================================================================
    Public Sub CLEAR_TEXT_BOX(ByRef frm As Object)
        ' An explicit stack replaces recursion, so controls at every nesting depth under the tab
        ' page are visited.
        Dim ctls As New Stack(Of System.Windows.Forms.Control)
        Dim ctl As System.Windows.Forms.Control

        ' frm is late-bound, so any form passed must expose tabMACP; only the currently selected
        ' page is cleared.
        ctls.Push(frm.tabMACP.SelectedTab)
        Do While ctls.Count > 0
            ctl = ctls.Pop()
            ' Only TextBox text is cleared, but the children of every control are still pushed and
            ' searched.
            If TypeOf ctl Is System.Windows.Forms.TextBox Then ctl.Text = ""
            For Each child As System.Windows.Forms.Control In ctl.Controls
                ctls.Push(child)
            Next
        Loop
    End Sub

End Module
