' Loads, defaults and recomputes the record kept at slot 0 of ACPDATAKGU for the current
' GBL_KEITOU, and wires the form's control arrays. AceMPacM drives the load: it clears RecNo and
' MHoui to -1 and lets ACPRecGetMTKGUK fill them. It then reads the listed .ACP working-file
' records through ACPReadMTKGUK, fills in defaults where needed, and calls GetqmqhMT to sum the
' selected rooms' outdoor-air loads into the plan. DelACP blanks surplus houi-50 records by
' writing DiscrimNo -1, the same marker ACPReadMTKGUK searches for when it picks a free record
' number.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports System.Runtime.InteropServices

Partial Friend Class frmMACPMGU
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Shows lblTwice only when VeMotor is 2 and the Kataban does not start with an asterisk. An
    ''' asterisk-led Kataban, the form AceMPacM writes into its defaulted record, therefore keeps
    ''' the label hidden. Both conditions are evaluated, because And does not short-circuit.
    ''' </summary>
    Private Sub mDispTwice()
        If ACPDATA.MachineM.VeMotor = 2 And VB.Left(ACPDATA.MachineM.Kataban, 1) <> "*" Then
            lblTwice.Visible = True
        Else
            lblTwice.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Returns 0 on success, or the negative status from ACPRecGetMTKGUK or GetqmqhMT. On a failed
    ''' fetch the method returns before ACPDATAKGU is read or changed. The status of ACPReadMTKGUK
    ''' does not feed into the result, and its file errors arrive here as raised exceptions.
    ''' </summary>
    Private Function AceMPacM() As Short
        Dim totalrecordnum As Short
        Dim rtn, sts As Short
        Dim rno As Integer

        Dim RoomRecNum As Short
        Dim EndFLGKGU As Short

        GBLDebugTrace.ZZEnt("AceMPacM")

        rtn = 0

        ' Only indexes 1 to UBound are reset; index 0 keeps its old value and is rewritten later
        ' by ACPReadMTKGUK. MHoui is indexed by the same counter, so it must be at least as long
        ' as RecNo. The -1 values act as terminators, because ACPReadMTKGUK stops at the first -1
        ' it meets.
        totalrecordnum = UBound(RecNo)

        For rno = 1 To totalrecordnum
            RecNo(rno) = -1
            'UPGRADE_WARNING: 配列 MHoui の下限が 1 から 0 に変更されました。 'LBound' によって更新されるコードのロジックを確認してください。? 418C2A24
            MHoui(rno) = -1
        Next rno


        ' Stores this form in frmMACPin before the record calls are made.
        frmMACPin = Me
        'UPGRADE_WARNING: 配列 MHoui の下限が 1 から 0 に変更されました。 'LBound' によって更新されるコードのロジックを確認してください。? 418C2A24
        sts = ACPRecGetMTKGUK(GBL_KEITOU.DiscrimNo, RecNo, MHoui, RoomRecNum)
        ' EndFLGKGU is the OKUGAI output of ACPReadMTKGUK. It is 1 when one of the listed records
        ' had houi 50 and was copied into slot 0, and 0 otherwise.
        If sts < 0 Then
            rtn = sts
        Else
            'UPGRADE_WARNING: 配列 MHoui の下限が 1 から 0 に変更されました。 'LBound' によって更新されるコードのロジックを確認してください。? 418C2A24
            Call ACPReadMTKGUK(ACPDATAKGU, ACPNum, RecNo, MHoui, EndFLGKGU, RoomRecNum)

            If MHoui(0) = -1 Then
            End If
            ' Slot 0 is rebuilt in two cases: when no houi-50 record was read, or when the stored
            ' EG differs from the group's. On an EG mismatch the loaded coefficients, Syurui, Kata
            ' and other plan values survive. Only the identity fields, the machine fields, hour
            ' and n are reset.
            If EndFLGKGU = 0 Or ACPDATAKGU(0).Plan.EG <> GBL_KEITOU.EG Then 'リックデータ無し
                ACPDATAKGU(0).DiscrimNo = GBL_KEITOU.DiscrimNo
                ACPDATAKGU(0).RoomRecNo = 0
                ' houi 50 is the value ACPReadMTKGUK and DelACP use to recognise this kind of
                ' record.
                ACPDATAKGU(0).houi = 50

                ' The full set of plan defaults applies only when nothing was loaded. Syurui keeps
                ' the last two digits of Syukei; for example, Syukei 312 gives Syurui 12.
                If EndFLGKGU = 0 Then
                    ACPDATAKGU(0).Plan.cK4 = 1.05
                    ACPDATAKGU(0).Plan.cK5 = 1.05
                    ACPDATAKGU(0).Plan.hK4 = 1.05
                    ACPDATAKGU(0).Plan.hK5 = 1.05
                    ACPDATAKGU(0).Syurui = GBL_KEITOU.Syukei Mod 100
                    ACPDATAKGU(0).Plan.Kata = 12
                    ACPDATAKGU(0).Plan.Hz = GBL_Bukken.Hz
                    ACPDATAKGU(0).Plan.Kouteisa = 0
                    ACPDATAKGU(0).Plan.haikan = 5 'DEFAULT*****
                    ACPDATAKGU(0).Plan.VekW = 0
                    ACPDATAKGU(0).Plan.VeQ = 0
                    ACPDATAKGU(0).Plan.VeP = 0
                End If
                ACPDATAKGU(0).MachineM.Kataban = "********"
                ACPDATAKGU(0).MachineM.TotalCc = 0
                ACPDATAKGU(0).MachineM.TotalCh = 0
                ACPDATAKGU(0).MachineM.TotalHc = 0
                ACPDATAKGU(0).MachineM.TotalHh = 0
                ACPDATAKGU(0).MachineM.HeWdt = 55
                ACPDATAKGU(0).MachineM.VeOkW = 0
                ACPDATAKGU(0).MachineM.GASshouhiC = 0
                ACPDATAKGU(0).MachineM.GASshouhiH = 0
                ' hour 0 fails the hour > 0 test in GetqmqhMT, so the peak row is searched for
                ' rather than kept. n of 1 leaves qm and Qh equal to the rounded raw sums there,
                ' since both are divided by n.
                ACPDATAKGU(0).Plan.hour = 0
                ACPDATAKGU(0).Plan.n = 1
            End If

            ' EG is written back every time, so a later load finds a match and keeps the plan
            ' values.
            ACPDATAKGU(0).Plan.EG = GBL_KEITOU.EG

            ' hour -1 also fails the hour > 0 test, so single-system groups always recompute the
            ' peak row.
            If GBL_KEITOU.MultiFlag = 0 Then ACPDATAKGU(0).Plan.hour = -1

            ' GetqmqhMT updates ACPDATAKGU(0) in place through its ByRef parameter.
            sts = GetqmqhMT(ACPDATAKGU(0)) ' 系統Q、h取得

            If sts < 0 Then
                rtn = sts
            Else
            End If
        End If
        AceMPacM = rtn
        GBLDebugTrace.ZZExit("AceMPacM " & CStr(rtn))
    End Function


    ''' <summary>
    ''' Copies the records listed in RecNo(1..piRecNum) from the .ACP working file into ACPDATA. The
    ''' record with houi 50 goes to slot 0 and its record number to RecNo(0); if several are listed,
    ''' the last one wins. All other records fill ACPDATA(1..ACPNum) in list order. Returns 0, or -1
    ''' when the file cannot be opened. Other errors are re-raised with a file message, so callers
    ''' receive an exception rather than the -2.
    ''' </summary>
    Private Function ACPReadMTKGUK(ByRef ACPDATA() As ACPMInformRec, ByRef ACPNum As Short, ByRef RecNo() As Short, ByRef houi() As Short, ByRef OKUGAI As Short, ByVal piRecNum As Short) As Short
        '   共通情報及び各ユニット機器情報の読込み
        '   変数説明   ACPDATA():読込データ格納ﾃｰﾌﾞﾙ
        '              ACPNum   :ﾃｰﾌﾞﾙに保持されている機器台数
        '              RecodeNo :読込みを行う作業用ファイルレコード№（配列）
        '              houi     :読込みを行うゾーンの方位（配列）
        '              OKUGAI   :0=室内機あり 1=情報無し　2=情報全部出力後　室外機データ無し
        Dim fstrDim As ACPMInformRec
        Dim FileNum As Short
        Dim MaxRecNum As Short
        Dim DelFlag As Short
        Dim i As Short

        ' Any runtime error from here on, including a failed FileGet, goes to the handler at the
        ' end, which closes the file and re-raises.
        On Error GoTo ACPReadMTKGUK_Err

        GBLDebugTrace.ZZEnt("ACPReadMTKGUK")
        ACPReadMTKGUK = 0

        'UPGRADE_WARNING: ユーザー定義型の初期化は新しい値型インスタンスを作成することです。 'fstrDim' を個別に初期化します。 JP-ADD.Initialize()? 374E3799
        fstrDim.Initialize()

        'UPGRADE_WARNING: 変数 fstrDim に不定の長さの文字列が割り当てられました。 'Len' によって更新されるコードのロジックを確認してください。? 894FA128
        FileNum = FileOpenMan(GBL_WorkingDirectory & ".ACP", "RAND_RW", Len(fstrDim))
        ' A negative handle means the open failed. The exit path's FileNum > 0 test then skips the
        ' close.
        If FileNum < 0 Then
            ACPReadMTKGUK = -1
            GoTo ACPReadMTKGUK_Exit
        End If

        'UPGRADE_WARNING: 変数 fstrDim に不定の長さの文字列が割り当てられました。 'Len' によって更新されるコードのロジックを確認してください。? 894FA128
        MaxRecNum = LOF(FileNum) / Len(fstrDim) ' 登録レコード数

        ' Both outputs are reset, so counts from an earlier call never carry over. The record
        ' count above is the file length divided by the fixed record length.
        ACPNum = 0
        OKUGAI = 0
        For i = 1 To piRecNum
            'UPGRADE_WARNING: 配列インデックスの下限が 1 から 0 に変更されました。 'LBound' によって更新されるコードのロジックを確認してください。? 418C2A24
            If RecNo(i) <> -1 Then
                'UPGRADE_WARNING: オブジェクト FileGet() のデフォルト プロパティを解決できません。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。? 0FFEF814
                FileGet(FileNum, fstrDim, RecNo(i))
                If fstrDim.houi = 50 Then ' ユニットコントローラ
                    ACPDATA(0) = fstrDim.Clone()
                    RecNo(0) = RecNo(i)
                    OKUGAI = 1
                Else
                    ACPNum = ACPNum + 1
                    ACPDATA(ACPNum) = fstrDim.Clone()
                End If

            Else
                ' Reading stops at the first -1, so RecNo must list its entries without gaps from
                ' index 1.
                Exit For
            End If
        Next i
        ' When units were read but no houi-50 record was found, RecNo(0) receives a record number
        ' for a new one. For example, with 10 records where records 4 and 7 carry DiscrimNo -1,
        ' RecNo(0) becomes 4; with none free it becomes 11, one past the end. When nothing was
        ' read at all, RecNo(0) is left untouched.
        If OKUGAI = 0 And ACPNum > 0 Then
            For i = 1 To MaxRecNum
                'UPGRADE_WARNING: オブジェクト FileGet() のデフォルト プロパティを解決できません。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。? 0FFEF814
                FileGet(FileNum, fstrDim, i)
                ' DiscrimNo -1 is the blank-record marker that DelACP writes.
                If fstrDim.DiscrimNo = -1 Then
                    RecNo(0) = i
                    DelFlag = 1
                    Exit For
                End If
            Next i
            If DelFlag <> 1 Then RecNo(0) = MaxRecNum + 1
        End If
' The normal exit path closes the file only when the open succeeded.
ACPReadMTKGUK_Exit:
        If FileNum > 0 Then FileClose(FileNum)

        GBLDebugTrace.ZZExit("ACPReadMTKGUK " & CStr(ACPReadMTKGUK))
        Exit Function

' Sets -2, closes the file, and re-raises the same error number with a message naming the working
' file, so the caller's own error handling takes over.
ACPReadMTKGUK_Err:
        ACPReadMTKGUK = -2
        If FileNum > 0 Then FileClose(FileNum)

        Err.Description = FileErrorMessage(Err.Number, "作業用ファイル ACP")
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function



    ''' <summary>
    ''' Sums each selected room's outdoor-air load into five rows of sumq. Rows 1–4 use hSAC minus
    ''' rsh; row 5 uses rwh minus hSAH. The method then picks a peak row and stores the rounded
    ''' results in a_ACPDATA.Plan as qm, Qh, OA, OAforGS, Hc, hh and Gs. It returns 0, or the first
    ''' negative status from RdWtRoom. It also sets GBL_KEITOU.KeisanKubun and copies the first
    ''' selected room into ROOMDATA and ROOMZONE.
    ''' </summary>
    Private Function GetqmqhMT(ByRef a_ACPDATA As ACPMInformRec) As Short
        '##########################################################################################
        ' 機能:集計機の系統Q、hの取得
        '      機能
        '            i. 空調機群 に接続するゾーンのOAを合計する
        '           ii. i.とACInfo.Plan(hour).qmとを比較する
        '          iii. ブランチ負荷を全て合計して、hを求める
        ' 引数:   IN  'pDISCRIMNO'空調機群のレコードＮＯ　要素を２つもつ（冷房時は「１」暖房時は「２」）
        '             'SetGetFlag' 1= 集計情報の取得
        ' 戻り値: 0:正常　-1:異常　-2:ファイルオープンエラー　-3 ファイル読み込みエラー
        ' 機能説明 :
        '   １．
        '       ①作業用ファイルについて
        '       　空調機群の入っているファイルレコードＮＯ( pDISCRIMNO )の台数分読み込む
        '   ２．ｑＭを求める。pDISCRIMNOの機器に属する全てのqに対して、機器ごとに合計する。
        '       ①RoomConditionRecのKyugyouLoadを一つずつとってきてh,qを取得
        '       ②①を機器すべてに対して行う。
        '       ③pDISCRIMNOの台数分繰り返す
        '       ④それらの中の最大を求める。
        '  ３．ｑｈの重ね合わせ
        '       ①(回転スケジュールファイルを読み込む。
        '        始めの時刻から回転、停止状態の繰り返しのデータ）を保持する。)
        '          ②②ACload.hour=基準集計機の時刻となっている機器のqhを順に加算していく
        '           （負荷集計機、基準集計機の区別無し）
        '女子体育室が２系統あるとき（例）
        '---------------------------------------------------------------------------
        ' 　系統　 機器名　　　　ｑh1 　　qh2　　 qh3　　　ｑh1+qh2+qh3　　qｍ　 hMax
        '---------------------------------------------------------------------------
        ' 　１系     外調機　　 100       50        0 　 　　  150
        ' 　１系　　空調機１ 　　50         0       0 　 　　   50
        ' 　１系　　空調機２ 　　 0       100       0 　 　　  100
        '合計系統　空調機計　150       150        0        3000　2000　3系統
        ' 　１系     外調機　　 100       50        0 　 　　  150    150
        ' 　２系　　空調機３　 50          0       0 　 　　   50     50
        ' 　２系　　空調機４　  0　      100       0 　 　　  100    100
        '合計系統　空調機計　150       150        0        2500　1500　+2系統
        '女子体育室と　更衣室　　男子体育室（例を続ける）
        '-----------------------------------------------------------------------------
        ' 　系統　　更衣室　　　 0       0          0        500   500　 　1系
        ' 　系統　　男子体育　 500      0          0        500　  200　 　2系
        ' 　系統　　女子体育　 200      0          0        200　  500　 　3系
        '-----------------------------------------------------------------------------
        '---------------------------------
        '系統                 　集計機　 　基準機  　          7系統
        '最大系統機器名　　女子体育室　（以上３系統）     　   3系
        '---------------------------------
        '          qr    3000                 2500               - - -    - - -
        '          qh    200(200)　　　       500(500)　　　    - - -    - - -
        '          qm    3000                 2500               - - -    - - -
        '          hmax  3                    2                  - - -    - - -
        '
        '        基準集計機   女子体育室（合計）
        '        qh  700
        '        hmax 3
        '        qr  3000 【 ＝空調機計】
        ' ACInfo(hmax).qm  より大きいか？
        'YES　・Wmmax =ACInfo(hmax).qm
        '      ・hmax =ACInfo(hmax).hour
        'NO      データエラー
        '##########################################################################################

        Dim sumq(5) As Integer
        Dim qhsum As Integer
        ' Ends up equal to the row-5 sum, which becomes Qh after division by n.
        Dim sumqh As Integer
        ' Used first as a loop index, then as the chosen peak row that is written back to
        ' Plan.hour.
        Dim hour As Short
        ' One third of the room's OA value, which scales each enthalpy difference.
        Dim qmOA As Double
        Dim iOA As Integer


        '////////////////////////////////////
        Dim ROOMP As RoomConditionRec
        Dim ZONE As RoomZoneRec

        Dim roomrec As Short

        Dim result As Short
        ' Reckei and TAIKIFLAG are file handles filled in by RdWtRoom. They are closed after the
        ' room loop, or at the exit label on an early return.
        Dim Reckei As Short
        Dim TAIKIFLAG As Short
        Dim row As Short

        ' Index 1 totals the OA of rooms on the rows 1–4 side, and index 2 totals those on the
        ' row-5 side.
        Dim tmpOA(2) As Integer

        Dim P1, P2 As Double
        Dim dTmpGs As Double
        ' Holds the peak rows 1–4 sum before it is divided by n into qm.
        Dim j As Integer

        Dim r As Short

        ' Each flag stays True once any selected room's Calc falls in its group, so together they
        ' reflect all rooms.
        Dim qmkeisanflag As Boolean
        Dim qhkeisanflag As Boolean
        ' Becomes True after the first selected room has been copied, so later rooms do not
        ' overwrite ROOMDATA.
        Dim OdrFlag As Boolean
        Dim hqruflag As Short

        Dim sts As Short

        ' These totals are summed only for groups where gblIsMPacGUnitK is true, and stay 0
        ' otherwise.
        Dim GSOAC As Integer
        Dim GSOAC2 As Integer

        ' Rebuilt for every room, so each room reads fresh hSAC and hSAH values from
        ' mInitZenKoritsu.
        Dim MJI As ACPMInformRec


        GBLDebugTrace.ZZEnt("GetqmqhMT")
        sts = 0
        ROOMP.Initialize()
        ZONE.Initialize()
        ' Copies Syurui into itype, which is declared outside this method, before any room is
        ' read.
        itype = a_ACPDATA.Syurui      ' 機器の種類
        ' These two reads run before the loop, while roomrec is still 0, so they address
        ' GBL_SELROOM(0). A negative result skips straight to the exit label, which closes any
        ' open handle.
        result = RdWtRoom(2, 10, Reckei, GBL_SELROOM(roomrec).RecNo, ROOMP, ZONE) ' 集計機に接続する室もあらかじめここでREADしておく
        If result < 0 Then
            sts = result
            GoTo GetqmqhMT_Exit
        End If
        result = RdWtRoom(3, 10, TAIKIFLAG, GBL_SELROOM(roomrec).RecNo, ROOMP, ZONE)
        If result < 0 Then
            sts = result
            GoTo GetqmqhMT_Exit
        End If
        ' Clears sumq(1..5) and rows 1–4 of GBL_qmOA and GBL_qmsyukei for columns 1–5, so a
        ' repeated call starts from zero.
        For hour = 1 To 5
            sumq(hour) = 0
            For roomrec = 1 To 4
                GBL_qmOA(roomrec, hour) = 0
                GBL_qmsyukei(roomrec, hour) = 0
            Next roomrec
        Next hour
        qhsum = 0
        sumqh = 0
        tmpOA(1) = 0
        tmpOA(2) = 0


        '冷房時と暖房時に系統Q、hを求める。
        For roomrec = 1 To GBL_SelRoomNum
            '選択室でなければ、飛ばす。
            If GBL_SELROOM(roomrec).SelFlag <> 1 Then GoTo nextroom
            ' The room record must be read first, because the zone read that follows uses
            ' ROOMP.ZoneRecNo from it.
            result = RdWtRoom(2, 1, Reckei, GBL_SELROOM(roomrec).RecNo, ROOMP, ZONE) ' 集計機に接続する室もあらかじめここでREADしておく
            If result < 0 Then
                sts = result
                GoTo GetqmqhMT_Exit
            End If
            result = RdWtRoom(3, 1, TAIKIFLAG, ROOMP.ZoneRecNo, ROOMP, ZONE)
            If result < 0 Then
                sts = result
                GoTo GetqmqhMT_Exit
            End If


            ' Only the first selected room is copied. Its Calc and zone KeisanKubun are
            ' overwritten after the loop.
            If OdrFlag <> True Then
                ROOMDATA = ROOMP.Clone() 'メインルームのコピー
                ROOMZONE = ZONE.Clone() 'メインルームのコピー
                OdrFlag = True
            End If


            iOA = ROOMP.ACN.OA

            ' For groups where gblIsPacGaichoKi is true, the room adds nothing to sumq or tmpOA.
            ' Its Calc still sets the flags below.
            If typAck.gblIsPacGaichoKi(GBL_KEITOU) = True Then
                iOA = 0   ' 外調機なら０
            End If

            ' Both branches give about one third of the OA value. For iOA 300 they give 99 and
            ' 100.
            If GBL_Bukken.GaikifukaFlag = 1 Then
                qmOA = iOA * 0.33   '外気負荷低減処理をする場合は１／３　2011.08.03
            Else
                qmOA = iOA / 3   '外気負荷低減処理をしない場合（しなくても１／３）　2011.08.03
            End If

            MJI.Initialize()
            Call ACPInpRoom.mInitZenKoritsu(MJI.Plan)

            ' Calc 1, 2, 4 or 5 feeds rows 1–4, with row r using hSAC(r-1). For example, with qmOA
            ' 100, hSAC(0) of 60 and rsh of 50, row 1 gains 1000 before rounding. Calc 1 and 4
            ' also fall in the row-5 group below.
            If ROOMP.ACN.Calc = 1 Or ROOMP.ACN.Calc = 2 Or ROOMP.ACN.Calc = 4 Or ROOMP.ACN.Calc = 5 Then

                For row = 1 To 4
                    sumq(row) = sumq(row) + Round.DROUND(qmOA * (MJI.Plan.hSAC(row - 1) - ROOMP.RoomIn.rsh), 1)
                Next row
                tmpOA(1) = tmpOA(1) + iOA

            End If


            If ROOMP.ACN.Calc = 1 Or ROOMP.ACN.Calc = 3 Or ROOMP.ACN.Calc = 4 Or ROOMP.ACN.Calc = 6 Then

                ' For example, with qmOA 100, rwh of 40 and hSAH of 30, row 5 gains 1000 before
                ' rounding.
                sumq(5) = sumq(5) + Round.DROUND(qmOA * (ROOMP.RoomIn.rwh - MJI.Plan.hSAH), 1)  ' 2013.01.27 Gsは単室load時は空になっている。

                tmpOA(2) = tmpOA(2) + iOA
            End If

            If typAck.gblIsMPacGUnitK(GBL_KEITOU) Then
                With ROOMP.ACN
                    ' With GaikiHenko 1, the FUUW share goes to GSOAC2; otherwise it is folded
                    ' into GSOAC. For example, with SUKIFUUW 100, FUUW 200, KOUW 40, SAKettei 500
                    ' and KouritsuW 60, GSOAC gains 300 and GSOAC2 gains 120 in the first case. In
                    ' the second case GSOAC gains 420.
                    If .GaikiHenko = 1 Then
                        GSOAC = GSOAC + Round.AROUND(.SUKIFUUW, 1) + Round.AROUND(ROOMP.VRM.SAKettei * (1 - .KouritsuW / 100), 1)
                        GSOAC2 = GSOAC2 + Round.AROUND(.FUUW * (1 - .KOUW / 100), 1)
                    Else
                        GSOAC = GSOAC + Round.AROUND(.SUKIFUUW + .FUUW * (1 - .KOUW / 100), 1) + Round.AROUND(ROOMP.VRM.SAKettei * (1 - .KouritsuW / 100), 1)
                    End If
                End With
            End If


            '再度冷房時と暖房時に系統Q、hを求める。
            qhsum = 0
            ' These values are reset for every room, so when the peak is chosen below, rows 1–4 of
            ' GBL_qmsyukei column 1 are zero and j comes from sumq alone.
            sumqh = 0
            GBL_qmsyukei(1, 1) = 0
            GBL_qmsyukei(2, 1) = 0
            GBL_qmsyukei(3, 1) = 0
            GBL_qmsyukei(4, 1) = 0

            If ROOMP.ACN.Calc = 1 Or ROOMP.ACN.Calc = 2 Or ROOMP.ACN.Calc = 4 Or ROOMP.ACN.Calc = 5 Then
                qmkeisanflag = True
            End If
            If ROOMP.ACN.Calc = 1 Or ROOMP.ACN.Calc = 3 Or ROOMP.ACN.Calc = 4 Or ROOMP.ACN.Calc = 6 Then
                qhkeisanflag = True
            End If

' Unselected rooms jump here, so they add nothing and change no flag.
nextroom:
        Next roomrec
        ' The handles are zeroed after closing, so the checks at the exit label do not close them
        ' a second time.
        Call FileClose(Reckei)
        Call FileClose(TAIKIFLAG)
        Reckei = 0
        TAIKIFLAG = 0

        ' Only the rows 1–4 group present gives 2, only the row-5 group gives 3, and both or
        ' neither gives 1. For example, rooms with Calc 2 and Calc 3 together give 1, and no
        ' selected room also gives 1.
        If qmkeisanflag = True And qhkeisanflag = False Then
            GBL_KEITOU.KeisanKubun = 2
        ElseIf qmkeisanflag = False And qhkeisanflag = True Then
            GBL_KEITOU.KeisanKubun = 3
        Else
            GBL_KEITOU.KeisanKubun = 1
        End If

        ' The same KeisanKubun is copied to the plan, the main room's Calc and all five zone
        ' entries, so the three always agree.
        a_ACPDATA.Plan.KeisanKubun = GBL_KEITOU.KeisanKubun
        ROOMDATA.ACN.Calc = GBL_KEITOU.KeisanKubun

        For r = 0 To 4
            ROOMZONE.KeisanKubun(r) = GBL_KEITOU.KeisanKubun
        Next


        ' Keeps the unadjusted rows 1–4 sums in column 1 of GBL_qmOA.
        For row = 1 To 4
            GBL_qmOA(row, 1) = sumq(row) '...未補正外気量
        Next row

        sumqh = sumqh + sumq(5)
        ' The stored hour is kept only when it is positive and the stored Qh equals the new
        ' rounded Qh. Otherwise the largest of rows 1–4 is chosen, and a tie keeps the earlier row
        ' because the test is strict. For example, row sums of 800, 1200, 1200 and 900 give j 1200
        ' and hour 2.
        If a_ACPDATA.Plan.Qh = Round.DROUND(sumqh / a_ACPDATA.Plan.n, 1) And a_ACPDATA.Plan.hour > 0 Then
            ' メインルームQｈ＝集計機指定時のQh の時
            ' メインルームQｈ＝集計機指定時のQh の時は、指定の時刻Hour の風量とする。
            ' 　これはCAPAから読んできた映し画面でメインルームQｈ＝集計機指定時のQh の時はCPK4,CPK5を変更可能としたため
            ' 　＝＞指定筐体における、系統ピーク風量を求める。
            hour = a_ACPDATA.Plan.hour
            j = GBL_qmsyukei(hour, 1) + sumq(hour)

        Else
            ' それ以外の時は、編集モード毎の中でもっとも厳しい負荷時刻でピーク風量を求める
            j = GBL_qmsyukei(1, 1) + sumq(1)
            hour = 1
            For row = 2 To 4
                If j < GBL_qmsyukei(row, 1) + sumq(row) Then
                    j = GBL_qmsyukei(row, 1) + sumq(row)
                    hour = row
                End If
            Next row
            a_ACPDATA.Plan.hour = hour
        End If

        GBL_MaxQr = qhsum
        GBL_MaxQrh = sumqh - sumq(5)


        'UPGRADE_WARNING: DROUND の方動作が VB6 と異なっている可能性があります。 '' JP  ' 204 ''Call mDROUND(DDum, RoundUnit)? 31EFE1EA
        a_ACPDATA.Plan.qm = CInt(Round.DROUND(j / a_ACPDATA.Plan.n, 1))

        'UPGRADE_WARNING: DROUND の方動作が VB6 と異なっている可能性があります。 '' JP  ' 204 ''Call mDROUND(DDum, RoundUnit)? 31EFE1EA
        a_ACPDATA.Plan.Qh = CInt(Round.DROUND(sumqh / a_ACPDATA.Plan.n, 1))
        ' The array index shifts here: tmpOA(1) and tmpOA(2) land in OA(0) and OA(1).
        a_ACPDATA.Plan.OA(0) = tmpOA(1)
        a_ACPDATA.Plan.OA(1) = tmpOA(2)

        a_ACPDATA.Plan.OAforGS = GSOAC
        a_ACPDATA.Plan.OaforGs2 = GSOAC2

        'UPGRADE_WARNING: DROUND の方動作が VB6 と異なっている可能性があります。 '' JP  ' 203 ''Call mDROUND(DDUM, 1)? 31EFE1EA
        P1 = Round.DROUND(a_ACPDATA.Plan.qm * a_ACPDATA.Plan.cK4 * a_ACPDATA.Plan.cK5, 1) 'Taking decimal points

        'UPGRADE_WARNING: DROUND の方動作が VB6 と異なっている可能性があります。 '' JP  ' 203 ''Call mDROUND(DDUM, 1)? 31EFE1EA
        P2 = Round.DROUND(a_ACPDATA.Plan.Qh * a_ACPDATA.Plan.hK4 * a_ACPDATA.Plan.hK5, 1) 'Taking decimal points

        ' P1 and P2 apply the two coefficient pairs before rounding. For example, qm 600 with both
        ' coefficients at the 1.05 default gives 661.5 ahead of the DROUND and RoundExtention
        ' steps.
        P1 = RoundAce.RoundExtention(CInt(P1), 1)
        P2 = RoundAce.RoundExtention(CInt(P2), 1)
        hqruflag = 0
        ' Hc and hh are replaced only when the rounded value differs from the stored one.
        If a_ACPDATA.Plan.Hc <> P1 Then
            a_ACPDATA.Plan.Hc = CInt(P1)
            hqruflag = 1
        End If
        If a_ACPDATA.Plan.hh <> P2 Then
            a_ACPDATA.Plan.hh = CInt(P2)
            hqruflag = 1
        End If
        'UPGRADE_WARNING: DROUND の方動作が VB6 と異なっている可能性があります。 '' JP  ' 203 ''Call mDROUND(DDUM, 1)? 31EFE1EA
        dTmpGs = 1.2 * a_ACPDATA.Plan.OA(1) * (a_ACPDATA.Plan.xi - ACPInpRoom.gsGetKasitsuX(a_ACPDATA.Plan))
        ' Gs is 1.2 times OA(1), the row-5 side OA total, multiplied by the difference between xi
        ' and the value gsGetKasitsuX returns for the plan.
        a_ACPDATA.Plan.Gs = CSng(Round.DROUND(dTmpGs, 10))

' On the normal path both handles are already 0. After an early failure, any handle RdWtRoom
' opened is closed here.
GetqmqhMT_Exit:
        If Reckei > 0 Then Call FileClose(Reckei)
        If TAIKIFLAG > 0 Then Call FileClose(TAIKIFLAG)
        GetqmqhMT = sts
        GBLDebugTrace.ZZExit("GetqmqhMT " & CStr(sts))
    End Function




    ''' <summary>
    ''' Fills each control array from its designer field. The lblPlan indexes are not contiguous:
    ''' 0–6, 13–15 and 24–26. Each handler is removed before it is added, so calling this more than
    ''' once leaves a single subscription; RemoveHandler on a handler that is not attached does
    ''' nothing. One handler serves every element of its array.
    ''' </summary>
    Private Sub mInitCtrlArray()


        GBLDebugTrace.ZZEnt("mInitCtrlArray")
        cboKatashiki(0) = _cboKatashiki_0
        cboKatashiki(1) = _cboKatashiki_1
        imnKasitsuki(0) = _imnKasitsuki_0
        imnKasitsuki(1) = _imnKasitsuki_1
        lblCalcOndo(0) = _lblCalcOndo_0
        lblCalcOndo(1) = _lblCalcOndo_1
        lblCalcOndo(2) = _lblCalcOndo_2
        lblCalcOndo(3) = _lblCalcOndo_3
        lblKataban(0) = _lblKataban_0
        lblKataban(1) = _lblKataban_1
        lblPlan(0) = _lblPlan_0
        lblPlan(1) = _lblPlan_1
        lblPlan(2) = _lblPlan_2
        lblPlan(3) = _lblPlan_3
        lblPlan(4) = _lblPlan_4
        lblPlan(5) = _lblPlan_5
        lblPlan(6) = _lblPlan_6
        lblPlan(13) = _lblPlan_13
        lblPlan(14) = _lblPlan_14
        lblPlan(15) = _lblPlan_15
        lblPlan(24) = _lblPlan_24
        lblPlan(25) = _lblPlan_25
        lblPlan(26) = _lblPlan_26
        lblPlanDBi(0) = _lblPlanDBi_0
        lblPlanDBi(1) = _lblPlanDBi_1
        lblPlanHc(0) = _lblPlanHc_0
        lblPlanHc(1) = _lblPlanHc_1
        lblPlanHh(0) = _lblPlanHh_0
        lblPlanHh(1) = _lblPlanHh_1
        lblPlanWBi(0) = _lblPlanWBi_0
        lblPlanWBi(1) = _lblPlanWBi_1
        lblRevDBi(0) = _lblRevDBi_0
        lblRevDBi(1) = _lblRevDBi_1
        lblRevWBi(0) = _lblRevWBi_0
        lblRevWBi(1) = _lblRevWBi_1
        lblSenGs(0) = _lblSenGs_0
        lblSenGs(1) = _lblSenGs_1
        lblrHc(0) = _lblrHc_0
        lblrHc(1) = _lblrHc_1
        lblrHc(2) = _lblrHc_2
        lblrHh(0) = _lblrHh_0
        lblrHh(1) = _lblrHh_1
        lblrHh(2) = _lblrHh_2
        picUNIT(0) = _picUNIT_0
        pnlMACP(0) = _pnlMACP_0
        pnlMACP(1) = _pnlMACP_1
        pnlMACP(2) = _pnlMACP_2
        pnlMACP(3) = _pnlMACP_3
        txtPlanK(0) = _txtPlanK_0
        txtPlanK(1) = _txtPlanK_1
        txtPlanK(2) = _txtPlanK_2
        txtPlanK(3) = _txtPlanK_3
        RemoveHandler _cboKatashiki_0.SelectedIndexChanged, AddressOf cboKatashiki_SelectedIndexChanged
        RemoveHandler _cboKatashiki_1.SelectedIndexChanged, AddressOf cboKatashiki_SelectedIndexChanged
        RemoveHandler _imnKasitsuki_0.KeyDown, AddressOf imnKasitsuki_KeyDown
        RemoveHandler _imnKasitsuki_0.Leave, AddressOf imnKasitsuki_Leave
        RemoveHandler _imnKasitsuki_1.KeyDown, AddressOf imnKasitsuki_KeyDown
        RemoveHandler _imnKasitsuki_1.Leave, AddressOf imnKasitsuki_Leave
        RemoveHandler _picUNIT_0.Paint, AddressOf picUNIT_Paint
        RemoveHandler _txtPlanK_0.Enter, AddressOf txtPlanK_Enter
        RemoveHandler _txtPlanK_0.KeyDown, AddressOf txtPlanK_KeyDown
        RemoveHandler _txtPlanK_0.Leave, AddressOf txtPlanK_Leave
        RemoveHandler _txtPlanK_1.Enter, AddressOf txtPlanK_Enter
        RemoveHandler _txtPlanK_1.KeyDown, AddressOf txtPlanK_KeyDown
        RemoveHandler _txtPlanK_1.Leave, AddressOf txtPlanK_Leave
        RemoveHandler _txtPlanK_2.Enter, AddressOf txtPlanK_Enter
        RemoveHandler _txtPlanK_2.KeyDown, AddressOf txtPlanK_KeyDown
        RemoveHandler _txtPlanK_2.Leave, AddressOf txtPlanK_Leave
        RemoveHandler _txtPlanK_3.Enter, AddressOf txtPlanK_Enter
        RemoveHandler _txtPlanK_3.KeyDown, AddressOf txtPlanK_KeyDown
        RemoveHandler _txtPlanK_3.Leave, AddressOf txtPlanK_Leave
        AddHandler _cboKatashiki_0.SelectedIndexChanged, AddressOf cboKatashiki_SelectedIndexChanged
        AddHandler _cboKatashiki_1.SelectedIndexChanged, AddressOf cboKatashiki_SelectedIndexChanged
        AddHandler _imnKasitsuki_0.KeyDown, AddressOf imnKasitsuki_KeyDown
        AddHandler _imnKasitsuki_0.Leave, AddressOf imnKasitsuki_Leave
        AddHandler _imnKasitsuki_1.KeyDown, AddressOf imnKasitsuki_KeyDown
        AddHandler _imnKasitsuki_1.Leave, AddressOf imnKasitsuki_Leave
        AddHandler _picUNIT_0.Paint, AddressOf picUNIT_Paint
        AddHandler _txtPlanK_0.Enter, AddressOf txtPlanK_Enter
        AddHandler _txtPlanK_0.KeyDown, AddressOf txtPlanK_KeyDown
        AddHandler _txtPlanK_0.Leave, AddressOf txtPlanK_Leave
        AddHandler _txtPlanK_1.Enter, AddressOf txtPlanK_Enter
        AddHandler _txtPlanK_1.KeyDown, AddressOf txtPlanK_KeyDown
        AddHandler _txtPlanK_1.Leave, AddressOf txtPlanK_Leave
        AddHandler _txtPlanK_2.Enter, AddressOf txtPlanK_Enter
        AddHandler _txtPlanK_2.KeyDown, AddressOf txtPlanK_KeyDown
        AddHandler _txtPlanK_2.Leave, AddressOf txtPlanK_Leave
        AddHandler _txtPlanK_3.Enter, AddressOf txtPlanK_Enter
        AddHandler _txtPlanK_3.KeyDown, AddressOf txtPlanK_KeyDown
        AddHandler _txtPlanK_3.Leave, AddressOf txtPlanK_Leave
        GBLDebugTrace.ZZExit("mInitCtrlArray")
    End Sub

    ' 機能：作業用ファイルから指定のレコードを削除する
    '       レコード№は（iLIST_STR=機器Index,１=機器名,２=機器台帳No,３＝該当レコード№）
    '       複数台数選択時
    Private Function DelACP(ByRef KEITOU As KeitouInformRec, ByVal RecNo As Short) As Short
        ' 機能　　:作業用ファイルから空調機群レコード№（ pDISCRIMNO ）を削除する
        ' 戻り値　:0=正常 -1=異常 -2=削除せずエラーリターン
        '    室内機のデータは空白にする
        '    空調機はdata.removeメソッドで削除
        ' メモ　　:KeisanJyoukenRecの不整合を防ぐため、空白にせず、削除する
        Dim ACPDATA(UnitNum), fstrDim As ACPMInformRec
        ' DelACP blanks every houi-50 record with RoomRecNo 0 that belongs to KEITOU.DiscrimNo,
        ' except the record at RecNo. Each one first has its MakerRecNo entry removed by
        ' FILMKI.MKIRECDEL, then is overwritten by an empty record whose DiscrimNo is -1. For
        ' example, with DiscrimNo 5 in records 3 and 8 and RecNo 3, only record 8 is blanked.
        ' Returns 0, or -1 when the file cannot be opened.
        Dim FileNum, RecNum, RecNo2 As Short

        On Error GoTo DelACP_Err

        GBLDebugTrace.ZZEnt("DelACP")
        DelACP = 0

        'UPGRADE_WARNING: ユーザー定義型の初期化は新しい値型インスタンスを作成することです。 'ACPDATA(0)' を個別に初期化します。 JP-ADD.Initialize()? 374E3799
        ACPDATA(0).Initialize()
        'UPGRADE_WARNING: ユーザー定義型の初期化は新しい値型インスタンスを作成することです。 'fstrDim' を個別に初期化します。 JP-ADD.Initialize()? 374E3799
        fstrDim.Initialize()

        'UPGRADE_WARNING: 変数 ACPDATA に不定の長さの文字列が割り当てられました。 'Len' によって更新されるコードのロジックを確認してください。? 894FA128
        FileNum = FileOpenMan(GBL_WorkingDirectory & ".ACP", "RAND_RW", Len(fstrDim))
        If FileNum < 0 Then
            DelACP = -1
            GoTo DelACP_Exit
        End If

        'UPGRADE_WARNING: 変数 ACPDATA に不定の長さの文字列が割り当てられました。 'Len' によって更新されるコードのロジックを確認してください。? 894FA128
        RecNum = LOF(FileNum) / Len(fstrDim) ' 登録レコード数

        For RecNo2 = 1 To RecNum
            'UPGRADE_WARNING: オブジェクト FileGet() のデフォルト プロパティを解決できません。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。? 0FFEF814
            FileGet(FileNum, fstrDim, RecNo2)
            ' Only records other than the one being kept are touched. Unit records, whose houi is
            ' not 50, are left as they are.
            If fstrDim.DiscrimNo = KEITOU.DiscrimNo And RecNo2 <> RecNo And fstrDim.RoomRecNo = 0 And fstrDim.houi = 50 Then
                FILMKI.MKIRECDEL(fstrDim.MakerRecNo)
                ' ACPDATA(0) was initialised and never filled, so it serves as the empty template
                ' for each blanked record.
                fstrDim = ACPDATA(0).Clone() 'レコード削除
                fstrDim.DiscrimNo = -1

                ' setDataForFilePut is called on the blank record before each FilePut writes it
                ' back to the same record number.
                fstrDim.setDataForFilePut()

                'UPGRADE_WARNING: オブジェクト FilePut() のデフォルト プロパティを解決できません。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
                FilePut(FileNum, fstrDim, RecNo2)

            End If
        Next RecNo2
        ' Zeroing the handle after closing stops the exit path from closing it again.
        Call FileClose(FileNum)
        FileNum = 0
DelACP_Exit:
        If FileNum > 0 Then Call FileClose(FileNum)

        GBLDebugTrace.ZZExit("DelACP " & CStr(DelACP))
        Exit Function
' Sets -2, closes the file if it was opened, and re-raises with a message naming the working file,
' so the caller receives the error.
DelACP_Err:
        DelACP = -2
        If FileNum > 0 Then Call FileClose(FileNum)

        Err.Description = FileErrorMessage(Err.Number, "作業用ファイル ACP")
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function
End Class
