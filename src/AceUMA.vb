' Converts room, zone and outdoor-condition data from the record files under the ACEDIR prefix
' into the room (.ROM) and zone (.ZON) files under the working prefix ZFILE. TransferMtoA_All
' converts every source room, while TransferMtoA_Room converts only the rooms handed in through
' SetUMA. Both work in batches of at most 50 rooms: they fill slots 1 to 50 of the module-level
' ROOM and ROOMZONE arrays, then write them out. Both then derive outdoor wet-bulb and humidity
' values and save the journal and outdoor data. SetUMA must run before TransferMtoA_Room, which
' reads ROOMTEMP and TEMPREC. Both functions end at a common label that closes all files and
' empties the Work folder through DelFileExceptCID.
Option Strict Off
Option Explicit On

Imports System.Runtime.InteropServices
Imports System.ComponentModel.Design
''' <summary>
''' TEMPREC and ROOMTEMP are set only by SetUMA and read only by TransferMtoA_Room. ROOM and
''' ROOMZONE are a shared 51-slot work area. Slot 0 serves as a read buffer or blank template, and
''' slots 1 to 50 hold the rooms of the current batch, which is why batches never exceed 50.
''' </summary>
Module AceUMA
    '   ゾーニング数
    Private TEMPREC As Short

    '   使用する室データ
    Private ROOMTEMP(1000) As typUMA.RMTEMP


    '   ユーザー変換データ配列
    Private ROOM(50) As typAcr.RoomConditionRec
    ''' <summary>
    ''' ROOMZONE(0) is cloned as the blank starting point of every zone built in a batch, so it must
    ''' stay in its initialized state while batches are built. TransferMtoA_Room reuses it as a read
    ''' buffer only after all batches are written.
    ''' </summary>
    Private ROOMZONE(50) As typAcz.RoomZoneRec

    '-------------------------------------------------------------------------------
    '   変換 メインプロシージャ
    '       引数    : aROOMTEMP()               変換対象の室データ
    '               : aTEMPREC                  室データ数
    '-------------------------------------------------------------------------------
    Public Sub SetUMA(ByRef aROOMTEMP() As typUMA.RMTEMP, ByRef aTEMPREC As Short)
        Dim fl As Short

        ' TransferMtoA_Room walks ROOMTEMP from 1 up to this count, so SetUMA has to be called
        ' again whenever the selected rooms change.
        TEMPREC = aTEMPREC

        ' Entries are copied from index 1 to aTEMPREC, and index 0 is left as it was. aTEMPREC
        ' must not exceed 1000, the upper bound of ROOMTEMP, and a count of 0 or less copies
        ' nothing.
        For fl = 1 To TEMPREC
            ROOMTEMP(fl) = aROOMTEMP(fl)
        Next

    End Sub

    '-------------------------------------------------------------------------------
    '   変換２ （シート単位：室とゾーンのみ）
    '-------------------------------------------------------------------------------
    Public Function TransferMtoA_Room() As Short
        Dim tranbuk As TYP_RoomDataRec.RMDTYPE
        Dim F4 As typMech1.EF4
        Dim FF6 As typMech1.EF6
        Dim ACERec As Short
        Dim RHWork, pCos, pcoh As Double
        Dim BukkenTmp As Typ_Bukken.Mech_BukkenKanriManage
        Dim ACE_RFCU As Short
        Dim ODDATA As typMech1.OUTDOOR
        Dim old_condition As Typ_PlanCond.PlanConditionManage
        Dim ROOMOLD As typAcr.RoomConditionRec
        Dim ZONEOLD As typAcz.RoomZoneRec
        Dim FCU(4) As Short
        Dim HOI(16) As String
        ' BATCHPNT maps a batch slot (the index FF into ROOM and ROOMZONE) to the position of that
        ' room in the parallel lists EF4ALL, ROOMPNT, ROOMPNT8 and MKODATA. The write phase needs
        ' this mapping to find the room's MKODATA value.
        Dim BATCHPNT(50) As Short
        ' The four arrays sized 1200 are parallel lists over the existing rooms of .ROM plus rooms
        ' added in this run. ROOMPNT holds the Cond state, EF4ALL the source record number,
        ' ROOMPNT8 the .ROM record number and MKODATA the thousands part of DiscrimNo.
        Dim EF4ALL(1200) As Short
        Dim ROOMPNT(1200) As Short
        Dim ROOMPNT8(1200) As Short
        Dim MKODATA(1200) As Short
        Dim ret As Boolean
        Dim ITI, FF, kcnt, wcnt, iwk, ACENUM, ACE_RCNT, RetNum, ACEP1 As Short
        Dim wstr As String
        Dim TFL, sREAD1, ODPZ, ODP4, ODP2, ODP3, ODP1, siPLOOPST, ODP1b, siPLOOPED, tfc, iRowCNT, iResNo As Short
        Dim sResNo As String
        Dim W68, ODPnt, PLOOP, ODStat, W544, RoomCnt As Short
        Dim As1, jd, ffb, MechRec, dx As Double
        Dim FUUSA As Single
        Dim ACEDIR, ZFILE As String
        Dim DodFlg As Short
        Dim EF5DATA_ALL(150) As typAck.EF5_ACE
        Dim vool As Single
        Dim ErrCnt As Short
        Dim wname As String
        Dim bCalc As Byte
        Dim SYUKI As Boolean
        Dim T As Short
        ' WALLSKIP is indexed by batch slot. True marks a room placed in a free or appended
        ' record, and for such a room the old room and zone records are not read back before
        ' writing.
        Dim WALLSKIP(1200) As Boolean

        ODDATA.Initialize()
        ROOMOLD.Initialize()
        ZONEOLD.Initialize()

        '外方位固定
        HOI(1) = "N  "
        ' Entries are three characters padded with spaces, so a direction string in the source
        ' record matches only in exactly this form, for example "N  " and not "N". The matching
        ' index from 1 to 16 becomes the direction number stored in FCU1 to FCU4.
        HOI(2) = "NNE"
        HOI(3) = "NE "
        HOI(4) = "ENE"
        HOI(5) = "E  "
        HOI(6) = "ESE"
        HOI(7) = "SE "
        HOI(8) = "SSE"
        HOI(9) = "S  "
        HOI(10) = "SSW"
        HOI(11) = "SW "
        HOI(12) = "WSW"
        HOI(13) = "W  "
        HOI(14) = "WNW"
        HOI(15) = "NW "
        HOI(16) = "NNW"

        RetNum = 0
        ErrCnt = 0
        GBLDebugTrace.ZZEnt("TransferMtoA_Room")
        FF6.Initialize()
        BukkenTmp.Initialize()

        '空調機器データの初期化
        For kcnt = 0 To 150
            EF5DATA_ALL(kcnt).Initialize()
        Next

        old_condition.Initialize()

        ' Source files share the prefix ACEDIR and differ only by extension (.RM3, .EF4, .E40,
        ' .EF6, .E4n, .DRAT, .OND, .EF5). Target files use the prefix ZFILE.
        ACEDIR = gblAce.GBL_TMPD & "Unknown"
        ZFILE = gblAce.GBL_WorkingDirectory

        ' The progress form is shown modeless before any file work so that TRNSMSG can update its
        ' label during the long loops below.
        frmUMessage.Visible = False
        frmUMessage.Show()
        AppUtilForDotNet.CenterPositionView(frmUMessage, GBL_Appli.GetMainForm())

        ' フォームの初期化
        frmErrorLog.FormLoad()
        frmErrorLog.Visible = False
        frmErrorLog.Text = "MECH→ACE データ変換のエラーメッセージ"

        ' フォームの内部リストボックス内容のクリア & エラーカウンタのリセット
        frmErrorLog.ElgClearLog()

        ACENUM = 0

        'JNLデータの取り込み
        FILJNL.JNLGET()
        ' The building data is kept before the .DRAT copy. After the copied file is reloaded, only
        ' ADDRESS, USE and KOUZOU are put back from this snapshot, so this order of steps must be
        ' kept.
        BukkenTmp = GBL_Mech_Bukken.Clone()

        ' 屋外条件データをMECHから取り込む
        FILOND.ONDGET()
        ' old_condition keeps the outdoor conditions loaded before the copies. It is compared with
        ' the final values to decide whether every system must be recalculated (SYUKI).
        old_condition = GBL_OND.Gbl_Mech_PlanCondMan.Clone()

        ' ACE ファイルのバックアップ作成
        ' コピー中にエラーが発生した場合はエラー表示
        Try
            ' Each copy overwrites the target file. A failure is reported through CopyFileError,
            ' but the run continues with whatever target file exists.
            Microsoft.VisualBasic.FileIO.FileSystem.CopyFile(ACEDIR & ".DRAT", ZFILE & ".DRAT", True)
            ret = True
        Catch ex As Exception
            ret = False
        End Try
        If ret = False Then
            OperateFile.CopyFileError(Err.LastDllError, ACEDIR & ".DRAT", ZFILE & ".DRAT", "TransferMtoA_Room")
        End If
        Try
            Microsoft.VisualBasic.FileIO.FileSystem.CopyFile(ACEDIR & ".OND", ZFILE & ".OND", True)
            ret = True
        Catch ex As Exception
            ret = False
        End Try
        If ret = False Then
            OperateFile.CopyFileError(Err.LastDllError, ACEDIR & ".OND", ZFILE & ".OND", "TransferMtoA_Room")
        End If
        Try
            Microsoft.VisualBasic.FileIO.FileSystem.CopyFile(ACEDIR & ".EF5", ZFILE & ".EF5", True)
            ret = True
        Catch ex As Exception
            ret = False
        End Try
        If ret = False Then
            OperateFile.CopyFileError(Err.LastDllError, ACEDIR & ".EF5", ZFILE & ".EF5", "TransferMtoA_Room")
        End If

        'jnlの読み直しと建物情報の復元
        FILJNL.JNLGET()
        GBL_Mech_Bukken.ADDRESS = BukkenTmp.ADDRESS
        GBL_Mech_Bukken.USE = BukkenTmp.USE
        GBL_Mech_Bukken.KOUZOU = BukkenTmp.KOUZOU
        ' ONDGET is called again after the copies, so the outdoor data worked on below is the
        ' reloaded data, while old_condition still holds the earlier values.
        FILOND.ONDGET()

        '空調機器データの取り込み
        ret = FILEF5.EF5GET_MECH(ACE_RFCU, EF5DATA_ALL)
        ' Equipment data is read with EF5GET_MECH and written back at once with EF5PUT before any
        ' room is converted.
        ret = FILEF5.EF5PUT(ACE_RFCU, EF5DATA_ALL)

        ' 変数（ROOM,ROOMZONE)の初期化
        For kcnt = 0 To 50
            ROOM(kcnt).Initialize()
        Next

        For kcnt = 0 To 50
            ROOMZONE(kcnt).Initialize()
        Next

        ' 既存の室データ数
        If Dir(ZFILE & ".ROM") = Nothing Then
            ACE_RCNT = 0
        Else
            ' The record count is the file length divided by the fixed record length, so a file
            ' holding 20 records gives ACE_RCNT = 20. A missing file gives 0.
            ACE_RCNT = CType(FileLen(ZFILE & ".ROM") / typAcr.RoomConditionRecLength, Short)
        End If

        'ルームデータの更新
        ACEP1 = FileOpenMan(ZFILE & ".ROM", "RAND_RW", typAcr.RoomConditionRecLength)
        If ACEP1 < 0 Then
            RetNum = -1
        Else
            wstr = "APAC-ACE の既存室データを読み込み中です。" & Chr(13) & "しばらくお待ちください。"
            TRNSMSG(wstr)
            RoomCnt = 0
            For kcnt = 1 To ACE_RCNT
                ' ROOM(0) is only a read buffer here. The fields of each stored record are copied
                ' into the parallel lists, so the lookups below need no further file reads.
                FileGet(ACEP1, ROOM(0), kcnt)
                RoomCnt = RoomCnt + 1
                ROOMPNT(RoomCnt) = ROOM(0).Cond
                EF4ALL(RoomCnt) = ROOM(0).MECHRecNo
                ' Fix truncates the thousands part of DiscrimNo: 2105 gives 2 and 3020 gives 3.
                ' Later, a value of 1 or 2 selects FCU-result cleanup and 3 selects ACP-result
                ' cleanup for an overwritten room.
                MKODATA(RoomCnt) = CShort(Fix(ROOM(0).ACN.DiscrimNo / 1000))
                ROOMPNT8(RoomCnt) = kcnt
            Next kcnt

            'ゾーンファイルのレコード数
            If Dir(ZFILE & ".ZON") = Nothing Then
                TFL = 0
            Else
                ' TFL is the current number of zone records. Each room that needs a new zone is
                ' given record TFL + 1, so new zones are appended after the existing ones.
                TFL = CType(FileLen(ZFILE & ".ZON") / typAcz.RoomZoneRecLength, Short)
            End If

            wstr = "APAC-MECHの室データを読み込み中です。" & Chr(13) & "しばらくお待ちください。"
            TRNSMSG(wstr)
            tranbuk.Initialize()

            '５０レコードずつ処理（ACERMが５０MAXのため）
            For PLOOP = 1 To TEMPREC Step 50

                wstr = "APAC-MECHの室データを読み込み中です。" & Chr(13) & "しばらくお待ちください。"
                TRNSMSG(wstr)

                'mechデータの読み込み
                sREAD1 = FileOpenMan(ACEDIR & ".RM3", "RAND_RW", Len(tranbuk))
                If sREAD1 < 0 Then
                    RetNum = -1
                    GoTo TransferMtoA
                End If

                'MECHのEF4を開く
                ODP1 = FileOpenMan(ACEDIR & ".EF4", "RAND_RW", Len(F4))
                If ODP1 < 0 Then
                    RetNum = -1
                    GoTo TransferMtoA
                End If
                ' ODP1b counts the rooms placed in this batch and is also the next slot in ROOM
                ' and ROOMZONE. It cannot pass 50 because a batch covers at most 50 ROOMTEMP
                ' entries.
                ODP1b = 0

                '５０レコードずつ処理（処理ループ）↓
                siPLOOPST = PLOOP
                ' Batch bounds are clipped to TEMPREC. For example, TEMPREC = 120 gives the
                ' batches 1–50, 51–100 and 101–120.
                siPLOOPED = PLOOP + 49

                If siPLOOPED > TEMPREC Then siPLOOPED = TEMPREC

                For kcnt = siPLOOPST To siPLOOPED

                    ' Only entries with RMF = 1 are converted. An entry that a failed wet-bulb
                    ' check marks -1 is still written for this run, but it stays -1 in ROOMTEMP
                    ' afterwards.
                    If ROOMTEMP(kcnt).RMF = 1 Then
                        'mechの室データの読み込み
                        ODPnt = ROOMTEMP(kcnt).MechNo

                        tranbuk.RMD1.ROOMS = ""
                        tranbuk.RMD1.ROOMM = ""
                        tranbuk.RMD1.ROOM = ""
                        FileGet(sREAD1, tranbuk, ODPnt)

                        ODStat = 0

                        '既存のACE室データを検索
                        For wcnt = 1 To RoomCnt
                            ' The lookup runs in three steps and uses only the first match in
                            ' each. First it looks for an existing room with Cond 1 or 3 that is
                            ' already linked to this source record, which is then overwritten.
                            ' Next it looks for a free record with Cond -1, which is reused.
                            ' Failing both, it appends a new record at the end of .ROM.
                            If ROOMPNT(wcnt) = 1 Or ROOMPNT(wcnt) = 3 Then
                                If EF4ALL(wcnt) = ODPnt Then
                                    ODP1b = ODP1b + 1
                                    ACERec = ROOMPNT8(wcnt)
                                    BATCHPNT(ODP1b) = wcnt
                                    ODStat = 1
                                    '出来上がってる室データを上書きするフラグを初期化
                                    WALLSKIP(ODP1b) = False
                                    Exit For
                                End If
                            End If
                        Next wcnt

                        'まだ記録されていない室データを変換の場合
                        If ODStat = 0 Then
                            For wcnt = 1 To RoomCnt
                                'ACEのフリー領域を使用する場合
                                If ROOMPNT(wcnt) = -1 Then
                                    ODP1b = ODP1b + 1
                                    ACERec = ROOMPNT8(wcnt)
                                    BATCHPNT(ODP1b) = wcnt
                                    ' The free record is claimed at once (Cond 1, linked to ODPnt,
                                    ' MKODATA 0) so a later room in the same run cannot take it as
                                    ' well. Its MKODATA of 0 means no result cleanup happens for
                                    ' it.
                                    ROOMPNT(wcnt) = 1
                                    EF4ALL(wcnt) = ODPnt
                                    MKODATA(wcnt) = 0
                                    ODStat = 2
                                    WALLSKIP(ODP1b) = True
                                    Exit For
                                End If
                            Next wcnt
                        End If

                        If ODStat = 0 Then
                            ' Appending stops at 1200 rooms, the size of the parallel lists.
                            ' RoomCnt and ACE_RCNT grow together, so later lookups in this run
                            ' also see the new room.
                            If ACE_RCNT < 1200 Then
                                ACE_RCNT = ACE_RCNT + 1
                                ACERec = ACE_RCNT
                                ODP1b = ODP1b + 1
                                RoomCnt = RoomCnt + 1
                                ROOMPNT(RoomCnt) = 1
                                EF4ALL(RoomCnt) = ODPnt
                                MKODATA(RoomCnt) = 0
                                ROOMPNT8(RoomCnt) = ACERec
                                BATCHPNT(ODP1b) = RoomCnt
                                WALLSKIP(ODP1b) = True
                                ODStat = 3
                            End If
                        End If

                        ' With no record available, all files are closed and control jumps to the
                        ' common exit. Rooms written in earlier batches remain, and the current
                        ' batch is not written.
                        If ODStat = 0 Then
                            MsgBox("ACE の室数が" & 1200 & "を越えましたので" & Chr(13) & _
                                   "MECH からデータを変換できません。中断します。", MsgBoxStyle.Exclamation, "データを変換")
                            FileClose()
                            GoTo TransferMtoA
                        End If

                        '変換開始
                        FF = ODP1b

                        wname = Strf_.KLeft(tranbuk.RMD1.ROOM, 20)

                        ' An overwritten room is first read from its .ROM record, so fields not
                        ' set below, such as ZoneRecNo and DiscrimNo, keep their stored values. A
                        ' reused or appended room starts from a fresh initialized record with Cond
                        ' 1.
                        If ODStat = 1 Then
                            'APAC-ACE に既存の室データ
                            FileGet(ACEP1, ROOM(FF), ACERec)
                            frmErrorLog.ElgAddMessage("『" & tranbuk.RMD1.ROOMM & " " & _
                                                      wname & "』を上書きしました。")
                        Else
                            frmErrorLog.ElgAddMessage("『" & tranbuk.RMD1.ROOMM & " " & _
                                                      wname & "』を追加しました。")
                            ROOM(FF) = New typAcr.RoomConditionRec
                            ROOM(FF).Initialize()
                            ROOM(FF).Cond = 1
                        End If
                        ROOM(FF).MECHRecNo = ODPnt

                        '室基本データを設定する
                        ROOM(FF).ROOM.Kai = tranbuk.RMD1.ROOMS
                        ROOM(FF).ROOM.Kigou = tranbuk.RMD1.ROOMM
                        ROOM(FF).ROOM.Meisyou = tranbuk.RMD1.ROOM
                        ROOM(FF).ROOM.MENSEKI = tranbuk.RMD1.ROOMA
                        ROOM(FF).ROOM.TAKASA = tranbuk.RMD1.ROOMCH
                        vool = tranbuk.RMD1.vol
                        ROOM(FF).ROOM.Youseki = AROUND(vool, 10)

                        '夏期条件
                        ROOM(FF).RoomIn.RSDB = tranbuk.RMD2.RSDB
                        ROOM(FF).RoomIn.RSRH = tranbuk.RMD2.RSRH
                        ROOM(FF).RoomIn.rsh = tranbuk.RMD2.RSI
                        ROOM(FF).RoomIn.RSX = tranbuk.RMD2.RSX

                        ' Two standard summer points take a fixed wet bulb instead of CalxWB: 26
                        ' within 0.05 at exactly 50 gives 18.7, and 28 at 50 gives 20.4. For
                        ' example, 26.03 at 50 takes 18.7, while 26.03 at 51 goes through CalxWB.
                        If Math.Abs(ROOM(FF).RoomIn.RSDB - 26) < 0.05 And ROOM(FF).RoomIn.RSRH = 50 Then
                            ROOM(FF).RoomIn.RSWB = 18.7
                        Else
                            If Math.Abs(ROOM(FF).RoomIn.RSDB - 28) < 0.05 And ROOM(FF).RoomIn.RSRH = 50 Then
                                ROOM(FF).RoomIn.RSWB = 20.4
                            Else
                                ' When CalxWB reports failure, the computed value is still stored.
                                ' The message is logged, RMF is set to -1 and ErrCnt rises, which
                                ' changes the closing text but does not stop this room from being
                                ' written.
                                ret = Aircd.CalxWB(ROOM(FF).RoomIn.RSDB, ROOM(FF).RoomIn.RSX, pcoh)
                                ROOM(FF).RoomIn.RSWB = AROUND(pcoh, 10)
                                If ret = False Then
                                    frmErrorLog.ElgAddMessage("  >> 室内空気状態（夏）が異常です。乾球温度に対して絶対湿度が大きすぎます。")
                                    ROOMTEMP(kcnt).RMF = -1
                                    ErrCnt = ErrCnt + 1
                                End If
                            End If
                        End If

                        '冬期条件
                        ROOM(FF).RoomIn.RWDB = tranbuk.RMD2.RWDB
                        ROOM(FF).RoomIn.RWRH = tranbuk.RMD2.RWRH
                        ROOM(FF).RoomIn.rwh = tranbuk.RMD2.RWI
                        ROOM(FF).RoomIn.RWX = tranbuk.RMD2.RWX

                        ' Winter uses the same scheme with its own fixed points: 22 at 40 gives
                        ' 13.9 and 19 at 40 gives 11.7.
                        If Math.Abs(ROOM(FF).RoomIn.RWDB - 22) < 0.05 And ROOM(FF).RoomIn.RWRH = 40 Then
                            ROOM(FF).RoomIn.RWWB = 13.9
                        Else
                            If Math.Abs(ROOM(FF).RoomIn.RWDB - 19) < 0.05 And ROOM(FF).RoomIn.RWRH = 40 Then
                                ROOM(FF).RoomIn.RWWB = 11.7
                            Else
                                ret = Aircd.CalxWB(ROOM(FF).RoomIn.RWDB, ROOM(FF).RoomIn.RWX, pcoh)
                                ROOM(FF).RoomIn.RWWB = AROUND(pcoh, 10)
                                If ret = False Then
                                    frmErrorLog.ElgAddMessage("  >> 室内空気状態（冬）が異常です。乾球温度に対して絶対湿度が大きすぎます。")
                                    ROOMTEMP(kcnt).RMF = -1
                                    ErrCnt = ErrCnt + 1
                                End If
                            End If
                        End If

                        '計算法のビットチェック
                        bCalc = CShort(tranbuk.RMD3.calc)
                        ROOM(FF).ACN.Calc = bCalc

                        'FCUの方位
                        iwk = 0
                        For ITI = 1 To 4
                            FCU(ITI) = -1

                            For wcnt = 1 To 16
                                If tranbuk.RMDA.fcu(ITI - 1) = HOI(wcnt) Then
                                    iwk = iwk + 1
                                    FCU(iwk) = wcnt
                                End If
                            Next wcnt
                        Next ITI

                        ROOM(FF).ACN.FCU1 = FCU(1)
                        ROOM(FF).ACN.FCU2 = FCU(2)
                        ROOM(FF).ACN.FCU3 = FCU(3)
                        ROOM(FF).ACN.FCU4 = FCU(4)

                        ROOM(FF).ACN.MITSUDO = tranbuk.RMD5.MITSUDO
                        ROOM(FF).ACN.NHITO = tranbuk.RMD5.NHITO
                        ROOM(FF).ACN.GAIKI = tranbuk.RMD7.GAIKI

                        ' A positive head count is used as given (Calckind 0). Otherwise the count
                        ' is density times floor area (Calckind 1), and a product between 0 and 1
                        ' is forced to 1. For example, density 0.15 on area 5 gives 0.75, which
                        ' becomes 1 person.
                        If tranbuk.RMD5.NHITO > 0 Then
                            ROOM(FF).VRM.Calckind = 0
                            iwk = tranbuk.RMD5.NHITO
                        Else
                            ROOM(FF).VRM.Calckind = 1
                            '過大な人数にならないよう条件変更
                            FUUSA = tranbuk.RMD5.MITSUDO * ROOM(FF).ROOM.MENSEKI
                            '0より大きく１より小さい場合,丸めを行わず１として
                            '後々の整合性を保つ
                            If FUUSA > 0 And FUUSA < 1 Then
                                iwk = 1
                            Else
                                iwk = AROUND(FUUSA, 1)
                            End If
                        End If

                        '外気量の計算法
                        If tranbuk.RMD7.calc = 1 Then
                            '外気量＝人数＊１人当たり外気量
                            ROOM(FF).ACN.OAman = iwk * tranbuk.RMD7.GAIKI
                        Else
                            ROOM(FF).ACN.OAman = tranbuk.RMD7.FUUS
                        End If

                        ' Outdoor air is per-person air times the count in iwk when calc is 1, for
                        ' example 6 people times 25 gives 150; otherwise it is the fixed FUUS.
                        ' OAZero is 1 only for calc 2 with FUUS 0. OAn and OA both start equal to
                        ' OAman.
                        If tranbuk.RMD7.calc = 2 And tranbuk.RMD7.FUUS = 0 Then
                            ROOM(FF).ACN.OAZero = 1
                        Else
                            ROOM(FF).ACN.OAZero = 0
                        End If
                        ffb = ROOM(FF).ACN.OAman

                        ROOM(FF).ACN.OAn = ffb
                        ROOM(FF).ACN.OA = ffb

                        ' The three infiltration values are zeroed first so that only the branch
                        ' that applies leaves a value. With calc 1 and SUKIW or SUKID at least 2,
                        ' SUKIFUUW is POIL3 of the .EF4 record with the same source number.
                        ' Otherwise, with KOURYO at least 2, FUUW and KOUW come from the room
                        ' record, and FUUW is forced to 0 when SennetsuFlag is 1.
                        ROOM(FF).ACN.SUKIFUUW = 0
                        ROOM(FF).ACN.FUUW = 0
                        ROOM(FF).ACN.KOUW = 0
                        If tranbuk.RMD9.calc = 1 Then
                            If tranbuk.RMD9.SUKIW >= 2 Or tranbuk.RMD9.SUKID >= 2 Then
                                FileGet(ODP1, F4, ODPnt)
                                ROOM(FF).ACN.SUKIFUUW = F4.POIL3
                            End If
                        Else
                            If tranbuk.RMD9.KOURYO >= 2 Then
                                If tranbuk.RMD9.SennetsuFlag = 1 Then
                                    ROOM(FF).ACN.FUUW = 0
                                Else
                                    ROOM(FF).ACN.FUUW = tranbuk.RMD9.FUUW
                                End If
                                ROOM(FF).ACN.KOUW = tranbuk.RMD9.KOUW
                            End If
                        End If

                        '全熱交換器の効率
                        If Gbl_DRATELIN.Gbl_Mech_Bukken.Zennetsukokan = 1 Then
                            ROOM(FF).ACN.ZenkoritsuS = tranbuk.RMD7.KOUS
                            ROOM(FF).ACN.ZenkoritsuW = tranbuk.RMD7.KOUW
                        Else
                            ROOM(FF).ACN.ZenkoritsuS = 0
                            ROOM(FF).ACN.ZenkoritsuW = 0
                        End If

                        ROOM(FF).ACN.GaikiHenko = tranbuk.RMD9.GaikiHenko
                        ROOM(FF).ACN.woX = tranbuk.RMD9.woX

                        ' Both ventilation entries get VNum 8, and V1 is VNum times Youseki, so a
                        ' volume of 120 gives V1 = 960.
                        For jd = 1 To 2
                            ROOM(FF).ACV(jd - 1).qv = 0
                            ROOM(FF).ACV(jd - 1).VNum = 8
                            ROOM(FF).ACV(jd - 1).Qrc = 0
                            ROOM(FF).ACV(jd - 1).dth = 0
                            ROOM(FF).ACV(jd - 1).Qr = 0
                        Next

                        ROOM(FF).ACV(0).V1 = ROOM(FF).ACV(0).VNum * ROOM(FF).ROOM.Youseki
                        ROOM(FF).ACV(1).V1 = ROOM(FF).ACV(1).VNum * ROOM(FF).ROOM.Youseki

                        '空調ゾーンのデータを作成する
                        '   既存室でない時はゾーンレコードを追加
                        If ODStat = 1 Then
                        Else
                            ' A reused or appended room gets the next zone record TFL + 1. An
                            ' overwritten room keeps the ZoneRecNo read from its .ROM record, so
                            ' its zone is rewritten in place.
                            TFL = TFL + 1
                            ROOM(FF).ZoneRecNo = TFL
                        End If

                        'EF4のゾーン負荷を読み込む
                        ODP2 = FileOpenMan(ACEDIR & ".E40", "RAND_RW", Len(F4))
                        If ODP2 < 0 Then
                            RetNum = -1
                            GoTo TransferMtoA
                        End If

                        MechRec = ROOM(FF).MECHRecNo

                        FileGet(ODP2, F4, MechRec)

                        ' Each zone starts as a clone of the untouched ROOMZONE(0), so nothing
                        ' carries over from an earlier room in the same slot. Zone(0) is the
                        ' whole-room zone: direction 0, UseNo 90, the room's floor area and the
                        ' .E40 loads. qT starts from these loads.
                        ROOMZONE(FF) = ROOMZONE(0).Clone()
                        ROOMZONE(FF).RoomRecNo = ACERec
                        ROOMZONE(FF).SenteiFlag(0) = 0
                        ROOMZONE(FF).Zone(0).DirectNo = 0
                        ROOMZONE(FF).Zone(0).UseNo = 90
                        ROOMZONE(FF).Zone(0).Area = ROOM(FF).ROOM.MENSEKI
                        ROOMZONE(FF).Zone(0).PRShare = 0
                        ROOMZONE(FF).Zone(0).OAShare = 0
                        ROOMZONE(FF).Zone(0).qro.qcSH9 = F4.PLQCOOLS1
                        ROOMZONE(FF).Zone(0).qro.qcSH12 = F4.PLQCOOLS2
                        ROOMZONE(FF).Zone(0).qro.qcSH14 = F4.PLQCOOLS3
                        ROOMZONE(FF).Zone(0).qro.qcSH16 = F4.PLQCOOLS4
                        ROOMZONE(FF).Zone(0).qro.qcLH9 = F4.PLQCOOLL1
                        ROOMZONE(FF).Zone(0).qro.qcLH12 = F4.PLQCOOLL2
                        ROOMZONE(FF).Zone(0).qro.qcLH14 = F4.PLQCOOLL3
                        ROOMZONE(FF).Zone(0).qro.qcLH16 = F4.PLQCOOLL4
                        ROOMZONE(FF).Zone(0).qro.qhSH = F4.PLQHEATS
                        ROOMZONE(FF).Zone(0).qro.qhLH = F4.PHQHEATL
                        ROOMZONE(FF).Zone(0).Qr = ROOMZONE(FF).Zone(0).qro
                        ROOMZONE(FF).qT = ROOMZONE(FF).Zone(0).qro
                        FileClose(ODP2)

                        ' The .EF6 file has 18-byte records and is read at the same source record
                        ' number to find the room's direction rows.
                        ODP3 = FileOpenMan(ACEDIR & ".EF6", "RAND_RW", 18)
                        If ODP3 < 0 Then
                            RetNum = -1
                            GoTo TransferMtoA
                        End If

                        MechRec = ROOM(FF).MECHRecNo

                        Dim GridData2(4) As typAcz.ZoneInfRec
                        Dim GridTemp2(4) As typAcz.ZoneInfRec

                        For wcnt = 1 To 4
                            GridData2(wcnt).DirectNo = -1
                            GridData2(wcnt).UseNo = -1
                            GridTemp2(wcnt).DirectNo = -1
                            GridTemp2(wcnt).UseNo = -1
                        Next wcnt

                        FileGet(ODP3, FF6, MechRec)

                        ' dat(0) holds the number of direction rows, followed by pairs of
                        ' (direction, result number). Row 1 uses dat(1) and dat(2), and row 2 uses
                        ' dat(3) and dat(4). The count must be 0 to 4, the slots available in
                        ' GridData2.
                        iRowCNT = FF6.dat(0)

                        For wcnt = 1 To iRowCNT

                            tfc = FF6.dat((wcnt - 1) * 2 + 2 - 1)
                            iResNo = FF6.dat((wcnt - 1) * 2 + 3 - 1)

                            'ResNoの下１ケタ
                            sResNo = Right(iResNo, 1)

                            ' Only the last digit of the result number selects the file, so 13
                            ' opens the file ending in .E43. The number becomes text implicitly
                            ' under Option Strict Off.
                            ODP4 = FileOpenMan(ACEDIR & ".E4" & sResNo, "RAND_RW", Len(F4))
                            If ODP4 < 0 Then
                                RetNum = -1
                                GoTo TransferMtoA
                            End If

                            FileGet(ODP4, F4, MechRec)
                            FileClose(ODP4)

                            ' A row direction of 0 is stored as -1, the same value that marks an
                            ' unused slot in GridData2 and FCU.
                            If tfc = 0 Then
                                tfc = -1
                            End If

                            ' Direction zones carry area 0 and PRShare 100, while the whole-room
                            ' zone carries the floor area. Every row's loads are also added into
                            ' qT, so qT ends as the whole-room loads plus the loads of all rows.
                            GridData2(wcnt).DirectNo = tfc
                            GridData2(wcnt).UseNo = 90
                            GridData2(wcnt).Area = 0
                            GridData2(wcnt).PRShare = 100
                            GridData2(wcnt).OAShare = 0

                            GridData2(wcnt).qro.qcSH9 = F4.PLQCOOLS1
                            GridData2(wcnt).qro.qcSH12 = F4.PLQCOOLS2
                            GridData2(wcnt).qro.qcSH14 = F4.PLQCOOLS3
                            GridData2(wcnt).qro.qcSH16 = F4.PLQCOOLS4
                            GridData2(wcnt).qro.qcLH9 = F4.PLQCOOLL1
                            GridData2(wcnt).qro.qcLH12 = F4.PLQCOOLL2
                            GridData2(wcnt).qro.qcLH14 = F4.PLQCOOLL3
                            GridData2(wcnt).qro.qcLH16 = F4.PLQCOOLL4
                            GridData2(wcnt).qro.qhSH = F4.PLQHEATS
                            GridData2(wcnt).qro.qhLH = F4.PHQHEATL
                            GridData2(wcnt).Qr = GridData2(wcnt).qro

                            ROOMZONE(FF).qT.qcSH9 = ROOMZONE(FF).qT.qcSH9 + GridData2(wcnt).qro.qcSH9
                            ROOMZONE(FF).qT.qcSH12 = ROOMZONE(FF).qT.qcSH12 + GridData2(wcnt).qro.qcSH12
                            ROOMZONE(FF).qT.qcSH14 = ROOMZONE(FF).qT.qcSH14 + GridData2(wcnt).qro.qcSH14
                            ROOMZONE(FF).qT.qcSH16 = ROOMZONE(FF).qT.qcSH16 + GridData2(wcnt).qro.qcSH16
                            ROOMZONE(FF).qT.qcLH9 = ROOMZONE(FF).qT.qcLH9 + GridData2(wcnt).qro.qcLH9
                            ROOMZONE(FF).qT.qcLH12 = ROOMZONE(FF).qT.qcLH12 + GridData2(wcnt).qro.qcLH12
                            ROOMZONE(FF).qT.qcLH14 = ROOMZONE(FF).qT.qcLH14 + GridData2(wcnt).qro.qcLH14
                            ROOMZONE(FF).qT.qcLH16 = ROOMZONE(FF).qT.qcLH16 + GridData2(wcnt).qro.qcLH16
                            ROOMZONE(FF).qT.qhSH = ROOMZONE(FF).qT.qhSH + GridData2(wcnt).qro.qhSH
                            ROOMZONE(FF).qT.qhLH = ROOMZONE(FF).qT.qhLH + GridData2(wcnt).qro.qhLH
                        Next wcnt

                        FileClose(ODP3)

                        'ゾーン熱負荷をFCUの方位順に並べる
                        iwk = 0
                        FCU(1) = ROOM(FF).ACN.FCU1
                        FCU(2) = ROOM(FF).ACN.FCU2
                        FCU(3) = ROOM(FF).ACN.FCU3
                        FCU(4) = ROOM(FF).ACN.FCU4

                        ' Zones are reordered to follow FCU1 to FCU4. Each FCU slot takes the
                        ' first unused row with the same direction, and a taken row is marked -99
                        ' so it cannot match twice. For example, FCU = (9, 1, -1, -1) with rows
                        ' for directions 1 and 9 gives Zone(1) = direction 9 and Zone(2) =
                        ' direction 1. A row whose direction matches no FCU slot is left out of
                        ' Zone, but its loads stay in qT.
                        For wcnt = 1 To 4
                            GridTemp2(wcnt).DirectNo = FCU(wcnt)

                            For ITI = 1 To 4
                                If GridData2(ITI).DirectNo = FCU(wcnt) Then
                                    GridTemp2(wcnt) = GridData2(ITI)
                                    GridData2(ITI).DirectNo = -99
                                    Exit For
                                End If
                            Next ITI
                        Next wcnt

                        ROOMZONE(FF).SenteiFlag(0) = 0
                        For ITI = 1 To 4
                            ROOMZONE(FF).Zone(ITI) = GridTemp2(ITI)
                            ROOMZONE(FF).SenteiFlag(ITI) = 0
                        Next ITI
                        ROOMZONE(FF).SenteiFlagGU = 0

                    End If
                Next kcnt
                '処理ループの終わり↑

                FileClose(sREAD1)
                FileClose(ODP1)
                'zonファイルを開く
                ODPZ = FileOpenMan(ZFILE & ".ZON", "RAND_RW", typAcz.RoomZoneRecLength)
                If ODPZ < 0 Then
                    RetNum = -1
                    GoTo TransferMtoA
                End If
                ' 表示
                wstr = "APAC-ACE の室データを書き込み中です。" & Chr(13) & "しばらくお待ちください。"
                TRNSMSG(wstr)

                ' 書き込み
                For iwk = 1 To ODP1b
                    ' W68 is the .ROM record number (RoomRecNo was set from ACERec) and W544 is
                    ' the .ZON record number. Both records are written at exactly these positions.
                    W68 = ROOMZONE(iwk).RoomRecNo
                    W544 = ROOM(iwk).ZoneRecNo

                    ROOM(iwk).setDataForFilePut()
                    If WALLSKIP(iwk) = False Then
                        Dim gokan As Boolean
                        gokan = False
                        ' For an overwritten room, the old room and zone records are read back
                        ' before being replaced. The stored zone areas are carried over only if
                        ' three conditions hold: the old system passes gblCheckIfKeitouIs20103,
                        ' the floor area changed by at most 0.01, and all five zone directions are
                        ' the same. The For loop leaves T at 5 only when no direction differed.
                        FileGet(ACEP1, ROOMOLD, W68)
                        FileGet(ODPZ, ZONEOLD, W544)

                        '新・旧の床面積と方位が同じとき、ゾーン面積を引き継ぐ
                        If ACUInpRoom.gblCheckIfKeitouIs20103(ROOMOLD.ACN.DiscrimNo) Then
                            If Math.Abs(ROOMOLD.ROOM.MENSEKI - ROOM(iwk).ROOM.MENSEKI) <= 0.01 Then
                                For T = 0 To 4
                                    If ZONEOLD.Zone(T).DirectNo <> ROOMZONE(iwk).Zone(T).DirectNo Then
                                        Exit For
                                    End If
                                Next T
                                If T > 4 Then
                                    gokan = True
                                End If
                            End If
                        End If
                        If gokan Then
                            For T = 0 To 4
                                ROOMZONE(iwk).Zone(T).Area = ZONEOLD.Zone(T).Area
                            Next T
                        End If
                    End If

                    FilePut(ACEP1, ROOM(iwk), W68)
                    FilePut(ODPZ, ROOMZONE(iwk), W544)

                    ' Cleanup is keyed on MKODATA, which holds the DiscrimNo read before this run,
                    ' so reused and appended rooms (MKODATA 0) get none. Only FCU or ACP results
                    ' whose direction is not among the new Zone(0) to Zone(4) directions are
                    ' cleared.
                    kcnt = BATCHPNT(iwk)
                    If MKODATA(kcnt) = 1 Or MKODATA(kcnt) = 2 Then
                        DeleteFCUResult(W68, ROOMZONE(iwk).Zone)
                    Else
                        If MKODATA(kcnt) = 3 Then
                            DeleteACPResult(W68, ROOMZONE(iwk).Zone)
                        End If
                    End If
                    ' False is passed, so the system's room count is left alone and only its flags
                    ' are cleared.
                    ResetMResultFlag(ROOM(iwk), False)

                    ' ACENUM counts the rooms written across all batches and is shown in the
                    ' closing message.
                    ACENUM = ACENUM + 1

                Next iwk
                'zonファイルを閉じる
                FileClose(ODPZ)

            Next PLOOP

            '屋外条件の地名番号がACEの範囲外の時
            If GBL_Mech_Bukken.CHIMEInum > 80 Then
                ' Place numbers above 80 are reset to 0 with a log message. As a result, the
                ' winter table lookup below is skipped for them.
                GBL_Mech_Bukken.CHIMEInum = 0
                frmErrorLog.ElgAddMessage("ACEでは、MECHで追加された設計用屋外条件の地名には対応していません。")
            End If

            '屋外条件テーブルを作成する
            For kcnt = 1 To 4
                ' CalxWB is run for each of the four summer entries. A failure is logged and
                ' counted but does not stop the loop. Only entries with a nonzero soInpFlg get
                ' soWB and soRH replaced by values derived from dry bulb and absolute humidity.
                As1 = GBL_OND.Gbl_Mech_PlanCondMan.soDB(kcnt - 1)
                dx = GBL_OND.Gbl_Mech_PlanCondMan.soX(kcnt - 1)
                ret = Aircd.CalxWB(As1, dx, pCos)
                If ret = False Then
                    frmErrorLog.ElgAddMessage("屋外空気状態（夏）が異常です。")
                    frmErrorLog.ElgAddMessage("乾球温度に対して絶対湿度が大きすぎます。")
                    ErrCnt = ErrCnt + 1
                End If

                'MECH屋外条件で湿球温度、相対湿度が入力か計算かを判断している
                If GBL_OND.Gbl_Mech_PlanCondMan.soInpFlg(kcnt - 1) <> 0 Then
                    GBL_OND.Gbl_Mech_PlanCondMan.soWB(kcnt - 1) = AROUND(pCos, 10)
                    Aircd.CalxRH(As1, dx, RHWork)
                    GBL_OND.Gbl_Mech_PlanCondMan.soRH(kcnt - 1) = AROUND(RHWork, 1)
                End If
            Next

            '冬期条件
            As1 = GBL_OND.Gbl_Mech_PlanCondMan.woDB
            dx = GBL_OND.Gbl_Mech_PlanCondMan.woX

            ret = Aircd.CalxWB(As1, dx, pCos)
            If ret = False Then
                frmErrorLog.ElgAddMessage("屋外空気状態（冬）が異常です。")
                frmErrorLog.ElgAddMessage("乾球温度に対して絶対湿度が大きすぎます。")
                ErrCnt = ErrCnt + 1
            End If

            ' When chgFlagWo is 0, woRH and woWB come from the outdoor table entry for the place
            ' number, but only for numbers 1 to 80. Otherwise both are computed from woDB and woX.
            ' With chgFlagWo 0 and place number 0, both keep their loaded values.
            If GBL_OND.Gbl_Mech_PlanCondMan.chgFlagWo = 0 Then
                If GBL_Mech_Bukken.CHIMEInum > 0 And _
                    GBL_Mech_Bukken.CHIMEInum <= 80 Then
                    ODOOROPEN()
                    ODOORGET(GBL_Mech_Bukken.CHIMEInum, ODDATA)
                    GBL_OND.Gbl_Mech_PlanCondMan.woRH = AROUND(ODDATA.wrh, 10)
                    GBL_OND.Gbl_Mech_PlanCondMan.woWB = ODDATA.wWB
                    ODOORCLOSE()
                End If
            Else
                Aircd.CalxRH(As1, dx, RHWork)
                GBL_OND.Gbl_Mech_PlanCondMan.woRH = AROUND(RHWork, 1)
                GBL_OND.Gbl_Mech_PlanCondMan.woWB = AROUND(pCos, 10)
            End If

            'OND、JNLを書き込み
            FILJNL.JNLPUT()
            FILOND.ONDPUT()

            '屋外条件が変わったときは全空調機器の算定をやり直す
            SYUKI = False

            ' SYUKI becomes True if any summer dry bulb moved by more than 0.01 or any summer
            ' humidity by more than 0.00001, or if the winter pair did. For example, 34.0 against
            ' 34.005 counts as no change, while 34.0 against 34.02 counts as a change.
            For kcnt = 1 To 4
                If Math.Abs(GBL_OND.Gbl_Mech_PlanCondMan.soDB(kcnt - 1) - old_condition.soDB(kcnt - 1)) > 0.01 Then
                    SYUKI = True
                    Exit For
                End If
            Next
            For kcnt = 1 To 4
                If Math.Abs(GBL_OND.Gbl_Mech_PlanCondMan.soX(kcnt - 1) - old_condition.soX(kcnt - 1)) > 0.00001 Then
                    SYUKI = True
                End If
            Next
            If Math.Abs(GBL_OND.Gbl_Mech_PlanCondMan.woDB - old_condition.woDB) > 0.01 Then
                SYUKI = True
            End If
            If Math.Abs(GBL_OND.Gbl_Mech_PlanCondMan.woX - old_condition.woX) > 0.00001 Then
                SYUKI = True
            End If

            If SYUKI = True Then
                ' On an outdoor change, every .ROM record is visited, including rooms not
                ' converted in this run. Zones reached through a positive ZoneRecNo get all
                ' selection flags cleared and rewritten, and each room's system flags are reset
                ' through ResetMResultFlag.
                ODPZ = FileOpenMan(ZFILE & ".ZON", "RAND_RW", typAcz.RoomZoneRecLength)
                If ODPZ < 0 Then
                    RetNum = -1
                    GoTo TransferMtoA
                End If

                For kcnt = 1 To ACE_RCNT
                    FileGet(ACEP1, ROOM(0), kcnt)
                    'ゾーニングRECNO
                    W544 = ROOM(0).ZoneRecNo

                    If W544 > 0 Then
                        FileGet(ODPZ, ROOMZONE(0), W544)

                        For wcnt = 0 To 4
                            ROOMZONE(0).SenteiFlag(wcnt) = 0
                        Next wcnt

                        ROOMZONE(0).SenteiFlagGU = 0
                        FilePut(ODPZ, ROOMZONE(0), W544)
                    End If

                    ResetMResultFlag(ROOM(0), False)
                Next kcnt

                FileClose(ODPZ)
            End If

            frmUMessage.Close()

            frmErrorLog.ElgAddMessage("")
            frmErrorLog.ElgAddMessage("データ変換が終了しました。（変換室数＝" & ACENUM & "）")

            ' The closing text depends on ErrCnt, which counts wet-bulb failures for rooms and
            ' outdoor entries, and on SYUKI. SYUKI decides whether the text asks to recalculate
            ' all equipment or only the systems of overwritten rooms.
            If ErrCnt > 0 Then
                frmErrorLog.ElgAddMessage("変換時に以上のエラーが発生しました。")
                frmErrorLog.ElgAddMessage(My.Application.Info.ProductName & _
                             "データに変換はしましたが熱負荷が正しくない可能性があります。")
                frmErrorLog.ElgAddMessage("MECH 令和３年版で再入力、再計算後、各室変換することをお勧めします。")
                If SYUKI = True Then
                    frmErrorLog.ElgAddMessage("外気条件が変更になっていますので、全ての空調機器を再度算定しなおしてください。")
                Else
                    frmErrorLog.ElgAddMessage("また、上書きした各室が所属する系統について、各空調機器を再度算定しなおしてください。")
                End If
            Else
                frmErrorLog.ElgAddMessage("変換時にエラーはありませんでした。")
                If SYUKI = True Then
                    frmErrorLog.ElgAddMessage("外気条件が変更になっていますので、全ての空調機器を再度算定しなおしてください。")
                Else
                    frmErrorLog.ElgAddMessage("上書きした各室が所属する系統について、各空調機器を再度算定しなおしてください。")
                End If
            End If

            frmErrorLog.ElgAddMessage("空調機器の算定を行わないで印刷をした場合は、予期せぬエラーが発生することがあります。")

            ' ShowDialog blocks until the log is closed, so the file cleanup at the label runs
            ' only afterwards.
            frmErrorLog.ShowDialog()
        End If

' Common exit: all files are closed, and the work folder is emptied except for .RSI files.
TransferMtoA:
        FileClose()
        DodFlg = DelFileExceptCID(GBL_Appli.GetHomePath() & "Work")

        ' FileClose with no argument closes every file opened by number, covering exits taken in
        ' the middle of a batch. RetNum is 0 on completion and -1 when a needed file could not be
        ' opened.
        TransferMtoA_Room = RetNum
        GBLDebugTrace.ZZExit("TransferMtoA_Room " & RetNum)
    End Function

    '-------------------------------------------------------------------------------
    '   変換１ （全室）
    '-------------------------------------------------------------------------------
    Public Function TransferMtoA_All() As Short
        ' Rebuilds the target room and zone files from every source room record. Each batch of up
        ' to 50 records is converted, and its zones are loaded and reordered as in
        ' TransferMtoA_Room. Records are written to numbers that run on consecutively across
        ' batches. No stored target rooms are looked up or kept, and building defaults are written
        ' to .BKN at the end.
        Dim tranbuk As TYP_RoomDataRec.RMDTYPE
        Dim F4 As typMech1.EF4
        Dim FF6 As typMech1.EF6
        Dim ACE_RFCU As Short
        Dim RHWork, pCos, pcoh As Double
        Dim ODOR As typMech1.OUTDOOR
        Dim FCU(4) As Short
        Dim HOI(16) As String
        Dim EF5DATA_ALL(150) As typAck.EF5_ACE
        Dim ret As Boolean
        Dim ITI, iwk, wcnt, kcnt, FF, OL, ACENUM, taja2, RetNum, MechRec As Short
        Dim wstr As String
        Dim PLOOPST, ZoneSt, DispNo, ZoneEd, PLOOPED, tfc, iRowCNT, iResNo As Short
        Dim sResNo As String
        Dim As1, jd, ffb, dx As Double
        Dim FUUSA As Single
        Dim FileNo1, FileNo2 As Short
        Dim ACEDIR, ZFILE, PutBukk As String
        Dim DodFlg As Short
        Dim vool As Single
        Dim bCalc As Byte

        ODOR.Initialize()

        '外方位固定
        HOI(1) = "N  "
        HOI(2) = "NNE"
        HOI(3) = "NE "
        HOI(4) = "ENE"
        HOI(5) = "E  "
        HOI(6) = "ESE"
        HOI(7) = "SE "
        HOI(8) = "SSE"
        HOI(9) = "S  "
        HOI(10) = "SSW"
        HOI(11) = "SW "
        HOI(12) = "WSW"
        HOI(13) = "W  "
        HOI(14) = "WNW"
        HOI(15) = "NW "
        HOI(16) = "NNW"

        RetNum = 0
        GBLDebugTrace.ZZEnt("TransferMtoA_All")
        FF6.Initialize()

        '空調機器データの初期化
        For kcnt = 0 To 150
            EF5DATA_ALL(kcnt).Initialize()
        Next

        ' 変数（ROOM,ROOMZONE)の初期化
        For kcnt = 0 To 50
            ROOM(kcnt).Initialize()
        Next

        For kcnt = 0 To 50
            ROOMZONE(kcnt).Initialize()
        Next
        'mech室データ
        tranbuk.Initialize()

        ACEDIR = gblAce.GBL_TMPD & "Unknown"
        ZFILE = gblAce.GBL_WorkingDirectory

        ' ACE ファイルのバックアップ作成
        ' コピー中にエラーが発生した場合はエラー表示
        Try
            Microsoft.VisualBasic.FileIO.FileSystem.CopyFile(ACEDIR & ".DRAT", ZFILE & ".DRAT", True)
            ret = True
        Catch ex As Exception
            ret = False
        End Try
        If ret = False Then
            OperateFile.CopyFileError(Err.LastDllError, ACEDIR & ".DRAT", ZFILE & ".DRAT", "AceUMA:TransferMtoA_All")
        End If
        Try
            Microsoft.VisualBasic.FileIO.FileSystem.CopyFile(ACEDIR & ".OND", ZFILE & ".OND", True)
            ret = True
        Catch ex As Exception
            ret = False
        End Try
        If ret = False Then
            OperateFile.CopyFileError(Err.LastDllError, ACEDIR & ".OND", ZFILE & ".OND", "AceUMA:TransferMtoA_All")
        End If
        Try
            ' Besides .DRAT, .OND and .EF5, the full conversion also copies .IPC.
            Microsoft.VisualBasic.FileIO.FileSystem.CopyFile(ACEDIR & ".IPC", ZFILE & ".IPC", True)
            ret = True
        Catch ex As Exception
            ret = False
        End Try
        If ret = False Then
            OperateFile.CopyFileError(Err.LastDllError, ACEDIR & ".IPC", ZFILE & ".IPC", "AceUMA:TransferMtoA_All")
        End If
        Try
            Microsoft.VisualBasic.FileIO.FileSystem.CopyFile(ACEDIR & ".EF5", ZFILE & ".EF5", True)
            ret = True
        Catch ex As Exception
            ret = False
        End Try
        If ret = False Then
            OperateFile.CopyFileError(Err.LastDllError, ACEDIR & ".EF5", ZFILE & ".EF5", "AceUMA:TransferMtoA_All")
        End If

        'JNLデータの取り込み
        FILJNL.JNLGET()

        ' 屋外条件データをMECHから取り込む
        Call FILOND.ONDGET()

        '空調機器データの取り込み
        ret = FILEF5.EF5GET_MECH(ACE_RFCU, EF5DATA_ALL)
        ret = FILEF5.EF5PUT(ACE_RFCU, EF5DATA_ALL)

        frmUMessage.Visible = False
        frmUMessage.Owner = frmACE

        frmUMessage.Show()

        AppUtilForDotNet.CenterPositionView(frmUMessage, GBL_Appli.GetMainForm())

        ' フォームの初期化
        frmErrorLog.FormLoad()
        frmErrorLog.Visible = False
        frmErrorLog.Text = "MECH→ACE データ変換のエラーメッセージ"

        ' フォームの内部リストボックス内容のクリア & エラーカウンタのリセット
        frmErrorLog.ElgClearLog()

        ACENUM = 0

        'mechデータのレコード数
        If Dir(ACEDIR & ".RM3") = Nothing Then
            taja2 = 0
        Else
            ' taja2 is the number of source room records, computed as the .RM3 length over the
            ' record length. A missing file gives 0, which skips the batch loop but still runs the
            ' outdoor update and .BKN save.
            taja2 = CType(FileLen(ACEDIR & ".RM3") / Len(tranbuk), Short)
        End If
        DispNo = 0
        ' ZoneSt is the first target record of the current batch. It advances only by the rooms
        ' actually accepted, so target numbering has no gaps even when source records are skipped.
        ZoneSt = 1

        '５０レコードずつ処理（ACERMが５０MAXのため）
        For OL = 1 To taja2 Step 50
            PLOOPST = OL
            PLOOPED = OL + 49
            If PLOOPED > taja2 Then
                PLOOPED = taja2
            End If

            wstr = "APAC-MECHのデータを読み込み中です。"
            TRNSMSG(wstr)

            ' The source room file and .EF4 are opened per batch. An open failure jumps to the
            ' common exit with RetNum = -1, and batches already written remain.
            FileNo1 = FileOpenMan(ACEDIR & ".RM3", "RAND_RW", Len(tranbuk))
            If FileNo1 < 0 Then
                RetNum = -1
                GoTo TransferMtoA
            End If

            FileNo2 = FileOpenMan(ACEDIR & ".EF4", "RAND_RW", Len(F4))
            If FileNo2 < 0 Then
                RetNum = -1
                GoTo TransferMtoA
            End If

            ' FF counts accepted rooms in this batch and is their slot in ROOM, so slot FF later
            ' maps to target record ZoneSt + FF - 1.
            FF = 0
            For kcnt = PLOOPST To PLOOPED
                tranbuk.RMD1.ROOMS = ""
                tranbuk.RMD1.ROOMM = ""
                tranbuk.RMD1.ROOM = ""
                FileGet(FileNo1, tranbuk, kcnt)
                If kcnt > LOF(1) / Len(tranbuk) Then
                    Exit For
                End If

                ' Only records with ExistFlag 1 are considered. Those with CALFLAG 0 are logged as
                ' needing a load calculation and are skipped, so they get no target record.
                If tranbuk.ExistFlag = 1 Then
                    If tranbuk.CALFLAG = 0 Then
                        frmErrorLog.ElgAddMessage("『" & tranbuk.RMD1.ROOMM & " " & Trim(tranbuk.RMD1.ROOM) & "』は熱負荷計算を実行する必要があります。")
                    Else
                        FF = FF + 1
                        ROOM(FF).Cond = 1
                        ROOM(FF).MECHRecNo = kcnt
                        ROOM(FF).ROOM.Kai = tranbuk.RMD1.ROOMS
                        ROOM(FF).ROOM.Kigou = tranbuk.RMD1.ROOMM
                        ROOM(FF).ROOM.Meisyou = tranbuk.RMD1.ROOM
                        ROOM(FF).ROOM.MENSEKI = tranbuk.RMD1.ROOMA
                        ROOM(FF).ROOM.TAKASA = tranbuk.RMD1.ROOMCH
                        vool = tranbuk.RMD1.vol
                        ROOM(FF).ROOM.Youseki = AROUND(vool, 10)

                        ' 進捗表示
                        DispNo = DispNo + 1
                        wstr = "APAC-MECHのデータを読み込み中です。" & Chr(13) & _
                               "No." & Strf_.Strf(DispNo, 3, 0) & " <" & tranbuk.RMD1.ROOMM & ">"
                        TRNSMSG(wstr)

                        '夏期条件
                        ROOM(FF).RoomIn.RSDB = tranbuk.RMD2.RSDB
                        ROOM(FF).RoomIn.RSRH = tranbuk.RMD2.RSRH
                        ROOM(FF).RoomIn.rsh = tranbuk.RMD2.RSI
                        ROOM(FF).RoomIn.RSX = tranbuk.RMD2.RSX

                        If Math.Abs(ROOM(FF).RoomIn.RSDB - 26) < 0.05 And ROOM(FF).RoomIn.RSRH = 50 Then
                            ROOM(FF).RoomIn.RSWB = 18.7
                        Else
                            If Math.Abs(ROOM(FF).RoomIn.RSDB - 28) < 0.05 And ROOM(FF).RoomIn.RSRH = 50 Then
                                ROOM(FF).RoomIn.RSWB = 20.4
                            Else
                                ret = Aircd.CalxWB(ROOM(FF).RoomIn.RSDB, ROOM(FF).RoomIn.RSX, pcoh)
                                ROOM(FF).RoomIn.RSWB = AROUND(pcoh, 10)
                                If ret = False Then
                                    frmErrorLog.ElgAddMessage("『" & tranbuk.RMD1.ROOMM & " " & Trim(tranbuk.RMD1.ROOM) & "』の室内空気状態（夏）が異常です。")
                                    frmErrorLog.ElgAddMessage("乾球温度に対して絶対湿度が大きすぎます。")
                                End If
                            End If
                        End If

                        '冬期条件
                        ROOM(FF).RoomIn.RWDB = tranbuk.RMD2.RWDB
                        ROOM(FF).RoomIn.RWRH = tranbuk.RMD2.RWRH
                        ROOM(FF).RoomIn.rwh = tranbuk.RMD2.RWI
                        ROOM(FF).RoomIn.RWX = tranbuk.RMD2.RWX

                        If Math.Abs(ROOM(FF).RoomIn.RWDB - 22) < 0.05 And ROOM(FF).RoomIn.RWRH = 40 Then
                            ROOM(FF).RoomIn.RWWB = 13.9
                        Else
                            If Math.Abs(ROOM(FF).RoomIn.RWDB - 19) < 0.05 And ROOM(FF).RoomIn.RWRH = 40 Then
                                ROOM(FF).RoomIn.RWWB = 11.7
                            Else
                                ret = Aircd.CalxWB(ROOM(FF).RoomIn.RWDB, ROOM(FF).RoomIn.RWX, pcoh)
                                ROOM(FF).RoomIn.RWWB = AROUND(pcoh, 10)
                                If ret = False Then
                                    frmErrorLog.ElgAddMessage("『" & tranbuk.RMD1.ROOMM & " " & Trim(tranbuk.RMD1.ROOM) & "』の室内空気状態（冬）が異常です。")
                                    frmErrorLog.ElgAddMessage("乾球温度に対して絶対湿度が大きすぎます。")
                                End If
                            End If
                        End If

                        ' DiscrimNo and, further down, the VRM identifiers are zeroed for every
                        ' converted room. TransferMtoA_Room keeps them from the stored record when
                        ' overwriting.
                        ROOM(FF).ACN.DiscrimNo = 0
                        bCalc = CShort(tranbuk.RMD3.calc)
                        ROOM(FF).ACN.Calc = bCalc

                        'FCUの方位
                        iwk = 0
                        For ITI = 1 To 4
                            FCU(ITI) = -1
                            For wcnt = 1 To 16
                                If tranbuk.RMDA.fcu(ITI - 1) = HOI(wcnt) Then
                                    iwk = iwk + 1
                                    FCU(iwk) = wcnt
                                End If
                            Next wcnt
                        Next ITI

                        ROOM(FF).ACN.FCU1 = FCU(1)
                        ROOM(FF).ACN.FCU2 = FCU(2)
                        ROOM(FF).ACN.FCU3 = FCU(3)
                        ROOM(FF).ACN.FCU4 = FCU(4)

                        ROOM(FF).ACN.MITSUDO = tranbuk.RMD5.MITSUDO
                        ROOM(FF).ACN.NHITO = tranbuk.RMD5.NHITO
                        ROOM(FF).ACN.GAIKI = tranbuk.RMD7.GAIKI

                        If tranbuk.RMD5.NHITO > 0 Then
                            ROOM(FF).VRM.Calckind = 0
                            iwk = tranbuk.RMD5.NHITO
                        Else
                            ROOM(FF).VRM.Calckind = 1
                            FUUSA = tranbuk.RMD5.MITSUDO * ROOM(FF).ROOM.MENSEKI
                            If FUUSA > 0 And FUUSA < 1 Then
                                iwk = 1
                            Else
                                iwk = AROUND(FUUSA, 1)
                            End If
                        End If

                        If tranbuk.RMD7.calc = 1 Then
                            ROOM(FF).ACN.OAman = iwk * tranbuk.RMD7.GAIKI
                        Else
                            ROOM(FF).ACN.OAman = tranbuk.RMD7.FUUS
                        End If

                        If tranbuk.RMD7.calc = 2 And tranbuk.RMD7.FUUS = 0 Then
                            ROOM(FF).ACN.OAZero = 1
                        Else
                            ROOM(FF).ACN.OAZero = 0
                        End If
                        ffb = ROOM(FF).ACN.OAman
                        ROOM(FF).ACN.OAn = ffb
                        ROOM(FF).ACN.OA = ffb

                        ROOM(FF).ACN.SUKIFUUW = 0
                        ROOM(FF).ACN.FUUW = 0
                        ROOM(FF).ACN.KOUW = 0
                        If tranbuk.RMD9.calc = 1 Then
                            If tranbuk.RMD9.SUKIW >= 2 Or tranbuk.RMD9.SUKID >= 2 Then
                                ' The .EF4 record is read at kcnt, the source record number, which
                                ' is the same value stored in MECHRecNo.
                                FileGet(FileNo2, F4, kcnt)
                                ROOM(FF).ACN.SUKIFUUW = F4.POIL3
                            End If
                        Else
                            If tranbuk.RMD9.KOURYO >= 2 Then
                                If tranbuk.RMD9.SennetsuFlag = 1 Then
                                    ROOM(FF).ACN.FUUW = 0
                                Else
                                    ROOM(FF).ACN.FUUW = tranbuk.RMD9.FUUW
                                End If
                                ROOM(FF).ACN.KOUW = tranbuk.RMD9.KOUW
                            End If
                        End If

                        If Gbl_DRATELIN.Gbl_Mech_Bukken.Zennetsukokan = 1 Then
                            ROOM(FF).ACN.ZenkoritsuS = tranbuk.RMD7.KOUS
                            ROOM(FF).ACN.ZenkoritsuW = tranbuk.RMD7.KOUW
                        Else
                            ROOM(FF).ACN.ZenkoritsuS = 0
                            ROOM(FF).ACN.ZenkoritsuW = 0
                        End If

                        ROOM(FF).ACN.GaikiHenko = tranbuk.RMD9.GaikiHenko
                        ROOM(FF).ACN.woX = tranbuk.RMD9.woX

                        For jd = 1 To 2
                            ROOM(FF).ACV(jd - 1).qv = 0
                            ROOM(FF).ACV(jd - 1).VNum = 8
                            ROOM(FF).ACV(jd - 1).Qrc = 0
                            ROOM(FF).ACV(jd - 1).dth = 0
                            ROOM(FF).ACV(jd - 1).Qr = 0
                        Next

                        ROOM(FF).ACV(0).V1 = ROOM(FF).ACV(0).VNum * ROOM(FF).ROOM.Youseki
                        ROOM(FF).ACV(1).V1 = ROOM(FF).ACV(1).VNum * ROOM(FF).ROOM.Youseki

                        ROOM(FF).VRM.Syubetu = 0
                        ROOM(FF).VRM.KeisanNo = 0
                        ROOM(FF).VRM.KeisanID = 0
                        ROOM(FF).VRM.EXKeitouID = 0
                        ROOM(FF).VRM.EXKeisan = 0
                        ROOM(FF).VRM.EXKettei = 0
                        ROOM(FF).VRM.SAKeitouID = 0
                        ROOM(FF).VRM.SAKeisan = 0
                        ROOM(FF).VRM.SAKettei = 0
                        ROOM(FF).VRM.DiscrimNo = 0
                        ROOM(FF).VRM.Balance = 0
                        ROOM(FF).VRM.Kaisu = 0
                    End If
                End If
            Next kcnt

            'MECHを閉じる
            FileClose(FileNo1)
            FileClose(FileNo2)

            ' ZoneEd is the last target record of this batch; for example, ZoneSt 48 with 47
            ' accepted rooms gives records 48 to 94. With no accepted rooms, ZoneEd = ZoneSt - 1
            ' and the following loops do nothing.
            ZoneEd = ZoneSt + FF - 1

            'EF4のゾーン負荷を読み込む
            FileNo1 = FileOpenMan(ACEDIR & ".E40", "RAND_RW", Len(F4))
            If FileNo1 < 0 Then
                RetNum = -1
                GoTo TransferMtoA
            End If

            FF = 0
            ' Slot FF and target record kcnt advance together, so slot 1 goes to record ZoneSt.
            ' RoomRecNo and ZoneRecNo are both that record, which keeps the room and zone files
            ' aligned one to one.
            For kcnt = ZoneSt To ZoneEd
                FF = FF + 1
                MechRec = ROOM(FF).MECHRecNo
                FileGet(FileNo1, F4, MechRec)

                ' Each zone starts from the untouched ROOMZONE(0), and Zone(0) gets the whole-room
                ' .E40 loads and the floor area, exactly as in TransferMtoA_Room.
                ROOMZONE(FF) = ROOMZONE(0).Clone()
                ROOM(FF).ZoneRecNo = kcnt
                ROOMZONE(FF).RoomRecNo = kcnt

                ROOMZONE(FF).SenteiFlag(0) = 0
                ROOMZONE(FF).Zone(0).DirectNo = 0
                ROOMZONE(FF).Zone(0).UseNo = 90
                ROOMZONE(FF).Zone(0).Area = ROOM(FF).ROOM.MENSEKI
                ROOMZONE(FF).Zone(0).PRShare = 0
                ROOMZONE(FF).Zone(0).OAShare = 0
                ROOMZONE(FF).Zone(0).qro.qcSH9 = F4.PLQCOOLS1
                ROOMZONE(FF).Zone(0).qro.qcSH12 = F4.PLQCOOLS2
                ROOMZONE(FF).Zone(0).qro.qcSH14 = F4.PLQCOOLS3
                ROOMZONE(FF).Zone(0).qro.qcSH16 = F4.PLQCOOLS4
                ROOMZONE(FF).Zone(0).qro.qcLH9 = F4.PLQCOOLL1
                ROOMZONE(FF).Zone(0).qro.qcLH12 = F4.PLQCOOLL2
                ROOMZONE(FF).Zone(0).qro.qcLH14 = F4.PLQCOOLL3
                ROOMZONE(FF).Zone(0).qro.qcLH16 = F4.PLQCOOLL4
                ROOMZONE(FF).Zone(0).qro.qhSH = F4.PLQHEATS
                ROOMZONE(FF).Zone(0).qro.qhLH = F4.PHQHEATL
                ROOMZONE(FF).Zone(0).Qr = ROOMZONE(FF).Zone(0).qro
                ROOMZONE(FF).qT = ROOMZONE(FF).Zone(0).qro
            Next kcnt
            FileClose(FileNo1)

            FileNo1 = FileOpenMan(ACEDIR & ".EF6", "RAND_RW", 18)
            If FileNo1 < 0 Then
                RetNum = -1
                GoTo TransferMtoA
            End If

            FF = 0
            For kcnt = ZoneSt To ZoneEd
                FF = FF + 1
                MechRec = ROOM(FF).MECHRecNo

                Dim GridData(4) As typAcz.ZoneInfRec
                Dim GridTemp(4) As typAcz.ZoneInfRec

                For wcnt = 1 To 4
                    GridData(wcnt).DirectNo = -1
                    GridData(wcnt).UseNo = -1
                    GridTemp(wcnt).DirectNo = -1
                    GridTemp(wcnt).UseNo = -1
                Next wcnt

                ' 方位別のゾーン熱負荷を読み込む
                FileGet(FileNo1, FF6, MechRec)

                ' The layout is the same as in TransferMtoA_Room: dat(0) rows of (direction,
                ' result number), with at most 4 rows fitting in GridData.
                iRowCNT = FF6.dat(0)

                For wcnt = 1 To iRowCNT
                    tfc = FF6.dat((wcnt - 1) * 2 + 2 - 1)
                    iResNo = FF6.dat((wcnt - 1) * 2 + 3 - 1)

                    sResNo = Right(iResNo, 1)

                    FileNo2 = FileOpenMan(ACEDIR & ".E4" & sResNo, "RAND_RW", Len(F4))
                    If FileNo2 < 0 Then
                        RetNum = -1
                        GoTo TransferMtoA
                    End If

                    FileGet(FileNo2, F4, MechRec)
                    FileClose(FileNo2)

                    If tfc = 0 Then
                        tfc = -1
                    End If

                    GridData(wcnt).DirectNo = tfc
                    GridData(wcnt).UseNo = 90
                    GridData(wcnt).Area = 0        ' 床面積
                    GridData(wcnt).PRShare = 100
                    GridData(wcnt).OAShare = 0
                    GridData(wcnt).qro.qcSH9 = F4.PLQCOOLS1
                    GridData(wcnt).qro.qcSH12 = F4.PLQCOOLS2
                    GridData(wcnt).qro.qcSH14 = F4.PLQCOOLS3
                    GridData(wcnt).qro.qcSH16 = F4.PLQCOOLS4
                    GridData(wcnt).qro.qcLH9 = F4.PLQCOOLL1
                    GridData(wcnt).qro.qcLH12 = F4.PLQCOOLL2
                    GridData(wcnt).qro.qcLH14 = F4.PLQCOOLL3
                    GridData(wcnt).qro.qcLH16 = F4.PLQCOOLL4
                    GridData(wcnt).qro.qhSH = F4.PLQHEATS
                    GridData(wcnt).qro.qhLH = F4.PHQHEATL
                    GridData(wcnt).Qr = GridData(wcnt).qro

                    ROOMZONE(FF).qT.qcSH9 = ROOMZONE(FF).qT.qcSH9 + GridData(wcnt).qro.qcSH9
                    ROOMZONE(FF).qT.qcSH12 = ROOMZONE(FF).qT.qcSH12 + GridData(wcnt).qro.qcSH12
                    ROOMZONE(FF).qT.qcSH14 = ROOMZONE(FF).qT.qcSH14 + GridData(wcnt).qro.qcSH14
                    ROOMZONE(FF).qT.qcSH16 = ROOMZONE(FF).qT.qcSH16 + GridData(wcnt).qro.qcSH16
                    ROOMZONE(FF).qT.qcLH9 = ROOMZONE(FF).qT.qcLH9 + GridData(wcnt).qro.qcLH9
                    ROOMZONE(FF).qT.qcLH12 = ROOMZONE(FF).qT.qcLH12 + GridData(wcnt).qro.qcLH12
                    ROOMZONE(FF).qT.qcLH14 = ROOMZONE(FF).qT.qcLH14 + GridData(wcnt).qro.qcLH14
                    ROOMZONE(FF).qT.qcLH16 = ROOMZONE(FF).qT.qcLH16 + GridData(wcnt).qro.qcLH16
                    ROOMZONE(FF).qT.qhSH = ROOMZONE(FF).qT.qhSH + GridData(wcnt).qro.qhSH
                    ROOMZONE(FF).qT.qhLH = ROOMZONE(FF).qT.qhLH + GridData(wcnt).qro.qhLH
                Next wcnt

                'ゾーン熱負荷をFCUの方位順に並べる
                iwk = 0
                FCU(1) = ROOM(FF).ACN.FCU1
                FCU(2) = ROOM(FF).ACN.FCU2
                FCU(3) = ROOM(FF).ACN.FCU3
                FCU(4) = ROOM(FF).ACN.FCU4

                For wcnt = 1 To 4
                    GridTemp(wcnt).DirectNo = FCU(wcnt)

                    For ITI = 1 To 4
                        If GridData(ITI).DirectNo = FCU(wcnt) Then
                            GridTemp(wcnt) = GridData(ITI)
                            GridData(ITI).DirectNo = -99
                            Exit For
                        End If
                    Next ITI
                Next wcnt

                ROOMZONE(FF).SenteiFlag(0) = 0

                For ITI = 1 To 4
                    ROOMZONE(FF).Zone(ITI) = GridTemp(ITI)
                    ROOMZONE(FF).SenteiFlag(ITI) = 0
                Next ITI
                ROOMZONE(FF).SenteiFlagGU = 0
            Next kcnt
            ' FileClose with no argument closes .EF6 and any other open file before the write
            ' phase.
            FileClose()

            'ルームデータとゾーンデータの書き込み
            FileNo1 = FileOpenMan(ZFILE & ".ROM", "RAND_W", typAcr.RoomConditionRecLength)
            If FileNo1 < 0 Then
                RetNum = -1
                GoTo TransferMtoA
            End If

            wstr = "APAC-ACE の室データを書き込み中です。" & Chr(13) & "しばらくお待ちください。"
            TRNSMSG(wstr)

            FileNo2 = FileOpenMan(ZFILE & ".ZON", "RAND_W", typAcz.RoomZoneRecLength)
            If FileNo2 < 0 Then
                RetNum = -1
                GoTo TransferMtoA
            End If

            FF = 0
            For kcnt = ZoneSt To ZoneEd
                FF = FF + 1
                ROOM(FF).setDataForFilePut()
                FilePut(FileNo1, ROOM(FF), kcnt)
                FilePut(FileNo2, ROOMZONE(FF), kcnt)
                ACENUM = ACENUM + 1
            Next kcnt
            FileClose()

            ' The next batch starts right after the last record written.
            ZoneSt = ZoneEd + 1

        Next OL

        wstr = "APAC-ACE の室データを書き込み中です。" & Chr(13) & "しばらくお待ちください。"
        TRNSMSG(wstr)

        '屋外条件の地名番号がACEの範囲外の時
        If Gbl_DRATELIN.Gbl_Mech_Bukken.CHIMEInum > 80 Then
            ' A place number above 80 is reset to 0, so the winter table lookup below is skipped
            ' for it.
            Gbl_DRATELIN.Gbl_Mech_Bukken.CHIMEInum = 0
            frmErrorLog.ElgAddMessage("ACEでは、MECHで追加された設計用屋外条件の地名には対応していません。")
        End If

        '屋外条件テーブルを作成する
        For kcnt = 1 To 4
            As1 = GBL_OND.Gbl_Mech_PlanCondMan.soDB(kcnt - 1)
            dx = GBL_OND.Gbl_Mech_PlanCondMan.soX(kcnt - 1)
            ret = Aircd.CalxWB(As1, dx, pCos)
            If ret = False Then
                frmErrorLog.ElgAddMessage("屋外空気状態（夏）が異常です。")
                frmErrorLog.ElgAddMessage("乾球温度に対して絶対湿度が大きすぎます。")
            End If

            'MECH屋外条件で湿球温度、相対湿度が入力か計算かを判断している
            If GBL_OND.Gbl_Mech_PlanCondMan.soInpFlg(kcnt - 1) <> 0 Then
                GBL_OND.Gbl_Mech_PlanCondMan.soWB(kcnt - 1) = AROUND(pCos, 10)
                Aircd.CalxRH(As1, dx, RHWork)
                GBL_OND.Gbl_Mech_PlanCondMan.soRH(kcnt - 1) = AROUND(RHWork, 1)
            End If
        Next

        '冬期条件
        As1 = GBL_OND.Gbl_Mech_PlanCondMan.woDB
        dx = GBL_OND.Gbl_Mech_PlanCondMan.woX

        ret = Aircd.CalxWB(As1, dx, pCos)
        If ret = False Then
            frmErrorLog.ElgAddMessage("屋外空気状態（冬）が異常です。")
            frmErrorLog.ElgAddMessage("乾球温度に対して絶対湿度が大きすぎます。")
        End If

        If GBL_OND.Gbl_Mech_PlanCondMan.chgFlagWo = 0 Then
            ' Same winter rule as in TransferMtoA_Room: the table is used only for place numbers 1
            ' to 80 when chgFlagWo is 0.
            If GBL_Mech_Bukken.CHIMEInum > 0 And _
                GBL_Mech_Bukken.CHIMEInum <= 80 Then
                ODOOROPEN()
                ODOORGET(GBL_Mech_Bukken.CHIMEInum, ODOR)
                GBL_OND.Gbl_Mech_PlanCondMan.woRH = AROUND(ODOR.wrh, 10)
                GBL_OND.Gbl_Mech_PlanCondMan.woWB = ODOR.wWB
                ODOORCLOSE()
            End If
        Else
            Aircd.CalxRH(As1, dx, RHWork)
            GBL_OND.Gbl_Mech_PlanCondMan.woRH = AROUND(RHWork, 1)
            GBL_OND.Gbl_Mech_PlanCondMan.woWB = AROUND(pCos, 10)
        End If

        'OND、JNLを書き込み
        FILJNL.JNLPUT()
        FILOND.ONDPUT()

        ' Building defaults for the target are fixed here. sngTo is the highest of the four summer
        ' dry bulbs, so 33.2, 34.1, 33.8 and 32.9 give 34.1. sngTo8 is copied from ST.
        gblAce.GBL_Bukken.OACO2 = 0.0004
        gblAce.GBL_Bukken.ph = 1
        gblAce.GBL_Bukken.Volt = 100
        gblAce.GBL_Bukken.Hz = 50
        gblAce.GBL_Bukken.GAS = "13A"
        gblAce.GBL_Bukken.sngTo = GBL_OND.Gbl_Mech_PlanCondMan.soDB(0)
        For kcnt = 2 To 4
            If gblAce.GBL_Bukken.sngTo < GBL_OND.Gbl_Mech_PlanCondMan.soDB(kcnt - 1) Then
                gblAce.GBL_Bukken.sngTo = GBL_OND.Gbl_Mech_PlanCondMan.soDB(kcnt - 1)
            End If
        Next
        gblAce.GBL_Bukken.sngTo8 = GBL_Mech_Bukken.ST
        gblAce.GBL_Bukken.FuryoFlag = 0
        gblAce.GBL_Bukken.GaikifukaFlag = 0

        gblAce.GBL_Bukken.MultiINum = 0
        gblAce.GBL_Bukken.MultiONum = 0
        gblAce.GBL_Bukken.CMultiNum = "外"

        PutBukk = gblAce.GBL_WorkingDirectory & ".BKN"
        Call FIL_Bukken.PutBukkenData(PutBukk, gblAce.GBL_Bukken)

        frmUMessage.Close()

        ' This function keeps no error counter, so any message in the log selects the error
        ' wording. That includes skipped-room notes and the place-number note.
        If frmErrorLog.lstErrorLog.Items.Count > 0 Then
            frmErrorLog.ElgAddMessage("")
            frmErrorLog.ElgAddMessage("データ変換が終了しました。（変換室数＝" & ACENUM & "）")
            frmErrorLog.ElgAddMessage("変換時に以上のエラーが発生しました。")
            frmErrorLog.ElgAddMessage(My.Application.Info.ProductName & _
                         "データに変換はしましたが、")
            frmErrorLog.ElgAddMessage("熱負荷が正しくない可能性があります。")
            frmErrorLog.ElgAddMessage("MECH 令和３年版で再入力、再計算後、")
            frmErrorLog.ElgAddMessage("もう一度全室変換することをお勧めします。")
        Else
            frmErrorLog.ElgAddMessage("データ変換が終了しました。（変換室数＝" & ACENUM & "）")
            frmErrorLog.ElgAddMessage("変換時にエラーはありませんでした。")
        End If

        frmErrorLog.ShowDialog()

TransferMtoA:
        FileClose()
        DodFlg = DelFileExceptCID(GBL_Appli.GetHomePath() & "Work")

        TransferMtoA_All = RetNum
        GBLDebugTrace.ZZExit("TransferMtoA_All " & RetNum)
    End Function

    ''' <summary>
    ''' Refresh repaints the form at once, so the new text appears while the conversion loop is
    ''' still running.
    ''' </summary>
    Private Sub TRNSMSG(ByRef Msg As String)
        frmUMessage.lblMessage.Text = Msg
        frmUMessage.Refresh()
    End Sub

    ''' <summary>
    ''' Scans every record of the working .FCC file. A record of room NRREC whose houi is not among
    ''' the five Zone directions is marked unused by setting DiscrimNo and RoomRecNo to -1 and
    ''' writing it back in place. Records of other rooms, and records whose direction is still
    ''' present, are untouched. A file that cannot be opened means nothing is done.
    ''' </summary>
    Public Sub DeleteFCUResult(ByRef NRREC As Short, ByRef Zone() As typAcz.ZoneInfRec)
        Dim WDir As String, r As Boolean
        Dim FCCNo As Short, rec As Short, RecCount As Short, w As Short
        Dim FCC As typAcf.FCUConditionRec
        FCC.Initialize()

        WDir = gblAce.GBL_WorkingDirectory

        FCCNo = FileOpenMan(WDir & ".FCC", "RAND_RW", Len(FCC))
        If FCCNo < 0 Then Exit Sub
        ' The record count is the file length over the record length, and under Option Strict Off
        ' the quotient converts to Short.
        RecCount = LOF(FCCNo) / Len(FCC)

        For rec = 1 To RecCount
            FileGet(FCCNo, FCC, rec)

            If FCC.RoomRecNo = NRREC Then
                r = True
                For w = 0 To 4
                    If Zone(w).DirectNo = FCC.houi Then
                        r = False
                        Exit For
                    End If
                Next

                If r = True Then
                    FCC.DiscrimNo = -1
                    FCC.RoomRecNo = -1
                    FCC.setDataForFilePut()
                    FilePut(FCCNo, FCC, rec)
                End If
            End If
        Next

        FileClose(FCCNo)
    End Sub

    ''' <summary>
    ''' All five zones get direction -1, so every .FCC result of the room is cleared except one
    ''' whose houi is itself -1.
    ''' </summary>
    Public Sub DeleteFCUResultAll(ByRef NRREC As Short)
        Dim zones(4) As typAcz.ZoneInfRec
        Dim wi As Short
        For wi = 0 To 4
            zones(wi).DirectNo = -1
        Next
        DeleteFCUResult(NRREC, zones)
    End Sub

    ''' <summary>
    ''' Runs the same scan as DeleteFCUResult over the .ACP file. For each record cleared, MKIRECDEL
    ''' is first called with its MakerRecNo, and then the record is marked unused.
    ''' </summary>
    Public Sub DeleteACPResult(ByRef NRREC As Short, ByRef Zone() As typAcz.ZoneInfRec)
        Dim WDir As String, r As Boolean
        Dim FCCNo As Short, rec As Short, RecCount As Short, w As Short
        Dim ACP As typAcp.ACPInformRec
        WDir = gblAce.GBL_WorkingDirectory

        ACP.Initialize()
        FCCNo = FileOpenMan(WDir & ".ACP", "RAND_RW", Len(ACP))
        If FCCNo < 0 Then Exit Sub
        RecCount = LOF(FCCNo) / Len(ACP)

        For rec = 1 To RecCount
            FileGet(FCCNo, ACP, rec)

            If ACP.RoomRecNo = NRREC Then
                r = True
                For w = 0 To 4
                    If Zone(w).DirectNo = ACP.houi Then
                        r = False
                        Exit For
                    End If
                Next

                If r = True Then
                    Call MKIRECDEL(ACP.MakerRecNo)
                    ACP.DiscrimNo = -1
                    ACP.RoomRecNo = -1
                    ACP.setDataForFilePut()
                    FilePut(FCCNo, ACP, rec)
                End If
            End If
        Next

        FileClose(FCCNo)
    End Sub

    ''' <summary>
    ''' All five zones get direction -1, so every .ACP result of the room is cleared except one
    ''' whose houi is itself -1.
    ''' </summary>
    Public Sub DeleteACPResultAll(ByRef NRREC As Short)
        Dim zones(4) As typAcz.ZoneInfRec
        Dim wi As Short
        For wi = 0 To 4
            zones(wi).DirectNo = -1
        Next
        DeleteACPResult(NRREC, zones)
    End Sub
    '================================================================

    Public Sub ResetMResultFlag(ByRef ROOM As typAcr.RoomConditionRec, ByRef roomdel As Boolean)
        ' Finds the first .KEI record whose DiscrimNo equals the room's and clears its SenteiFlag,
        ' MultiFlag, GaichokiFlag and SenteiFlagGU. When roomdel is True, it also lowers RoomNum
        ' by one, but not below 0. Only that first match is rewritten; with no match the file is
        ' unchanged. A room with DiscrimNo 0 resets a .KEI record whose DiscrimNo is also 0, if
        ' one exists.
        Dim afile As String, KEICNo As Short, keirec As Short, recCount As Short
        Dim KEI As typAck.KeitouInformRec
        afile = gblAce.GBL_WorkingDirectory

        KEICNo = FileOpenMan(afile & ".KEI", "RAND_RW", Len(KEI))
        If KEICNo < 0 Then Exit Sub
        recCount = LOF(KEICNo) / Len(KEI)

        For keirec = 1 To recCount
            FileGet(KEICNo, KEI, keirec)

            If KEI.DiscrimNo = ROOM.ACN.DiscrimNo Then
                KEI.SenteiFlag = 0
                KEI.MultiFlag = 0
                KEI.GaichokiFlag = 0
                KEI.SenteiFlagGU = 0
                '   室削除の時は系統の室数を減らす
                If roomdel = True Then
                    If KEI.RoomNum > 0 Then
                        KEI.RoomNum = KEI.RoomNum - 1
                    End If
                End If
                KEI.setDataForFilePut()
                FilePut(KEICNo, KEI, keirec)
                Exit For
            End If
        Next
        FileClose(KEICNo)
    End Sub

    ''' <summary>
    ''' Returns 8 until the end is reached, so a runtime error caught at L0 leaves 8. It returns 0
    ''' on success, including when the folder does not exist.
    ''' </summary>
    Public Function DelFileExceptCID(ByRef pcPath As String) As Short
        '------------------------------------------------
        '   指定フォルダ内の .RSI 以外のファイルを削除する
        '------------------------------------------------
        On Error GoTo L0
        Dim i As Short
        Dim pcWork As String, FileName As String
        Dim fNeth() As String, fCnt As Short
        Dim CIDExist As Boolean
        GBLDebugTrace.ZZStart("OparateFile.DelFileExceptCID")
        DelFileExceptCID = 8
        Erase fNeth
        fCnt = 0
        CIDExist = False

        ' A trailing backslash is added when missing, so file names can be appended directly.
        If Right(pcPath, 1) <> "\" Then
            pcWork = pcPath & "\"
        Else
            pcWork = pcPath
        End If

        ' ExistFile is given 16, the directory attribute, so the scan runs only when the folder
        ' exists.
        If ExistFile_.ExistFile(pcWork, 16) = True Then
            Do While True
                FileName = ""
                ' Dir is called once with a pattern and then without arguments to continue the
                ' same enumeration; CIDExist only records that the first call was made. Names are
                ' collected first and deleted only after the enumeration ends.
                If CIDExist = False Then
                    FileName = Dir(pcWork & "*.*", FileAttribute.Normal)
                    CIDExist = True
                Else
                    FileName = Dir()
                End If
                If Trim(FileName) = "" Then
                    Exit Do
                End If
                ' Names of four characters or fewer are kept, as are names ending in .RSI in any
                ' letter case. For example, data.rsi stays while DATA.ROM is deleted.
                If Len(FileName) > 4 Then
                    If StrConv(Right(FileName, 4), VbStrConv.Uppercase) <> ".RSI" Then
                        ' ReDim Preserve grows the name list by one entry for each file to delete,
                        ' and fCnt stays equal to the number of names stored.
                        ReDim Preserve fNeth(fCnt)
                        fNeth(fCnt) = FileName
                        fCnt = fCnt + 1
                    End If
                End If
            Loop
            For i = 0 To fCnt - 1
                Kill(pcWork & fNeth(i))
            Next i
        Else
        End If
        Erase fNeth

        DelFileExceptCID = 0

        GBLDebugTrace.ZZExit("OparateFile.DelFileExceptCID")
        Exit Function

' On error, the name list is dropped and the trace is recorded. The function returns 8 without
' deleting the names not yet reached.
L0:
        Erase fNeth
        GBLDebugTrace.TraceBack()
        Exit Function
    End Function
End Module
