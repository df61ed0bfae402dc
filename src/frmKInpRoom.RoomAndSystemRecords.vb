' Manages the room-entry form's link between room records and the ventilation system table:
' exhaust and supply systems. Systems are found by type and symbol, and their airflow totals and
' room counts are kept in step with the rooms assigned to them. SearchVKeitou scans the 750
' logical slots through the index array for each lookup. WriteVKeitou_2 adds a room to a system
' and WriteVKeitou_1 removes one, each rewriting the changed record to the working .VKT
' random-access file. The room validators report through a LastCond code. GetVRoom reads .ROM
' records. The display routines fill spreadsheet row 0 with editable data and row 1 with the saved
' baseline, and EditRoom compares the two rows to flag changed columns.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility
Partial Class frmKInpRoom
	Inherits System.Windows.Forms.Form

#Region "排気系統の書込み"

    '***********************************************************************************
    '   処理概要    : 排気系統レコードの書込み
    '   処理説明    : 室データを更新した時に排気系統も更新する
    '   変数説明    : 
    '       IN      : syu       排気系統種類
    '                 ID        書込み位置
    '                 FUU       風量
    '                 Kigou     記号
    '                 Meisyou   名称
    '                 a_VKTINDEX　VKTINDEXファイル
    '                 a_NUMVKT  VKTファイル数
    '                 a_VKT     VKTファイル
    '                 LastCond  存在チェックの結果
    '       OUT     : WriteVKeitou_2 : 0:正常  -1:myError  -2:Error
    '***********************************************************************************
    Private Function WriteVKeitou_2(ByRef syu As Short, ByRef ID As Short, ByRef FUU As Integer, ByRef Kigou As String, ByRef Meisyou As String, ByRef a_VKTINDEX() As Short, ByRef a_NUMVKT As Object, ByRef a_VKT() As typAcv.VktRec, ByRef LastCond As Short) As Short

        ' outID receives the logical index position from SearchVKeitou, or 0 when no system of
        ' this type and symbol exists.
        Dim outID As Short

        Dim WORKID As Short = 0

        On Error GoTo ErrorHandler
        AppMain.GBLDebugTrace.ZZEnt("WriteVKeitou_2")
        'VKeitou TABLEの検索
        SearchVKeitou(syu, Kigou, a_VKTINDEX, a_VKT, a_NUMVKT, outID)

        '排気系統ファイルのオープン
        Dim FilePtr As Short = FILOPEN.FileOpenMan(gblAce.GBL_WorkingDirectory & ".VKT", "RAND_W", Len(a_VKT(0)))
        ' A failed open returns -1 before any array element is changed, so memory and file stay
        ' consistent.
        If FilePtr < 0 Then
            WORKID = -1
            GoTo EndPath
        End If
        'ファイルの書込み
        If outID > 0 Then
            ' Existing system: ID is returned as the logical position, and outID is reused as the
            ' physical array slot behind that position.
            ID = outID
            outID = a_VKTINDEX(ID)
            a_VKT(outID).Meisyou = Meisyou
            ' Worked example: a system with Fuuryou 500 and RoomNum 2 that receives a room of FUU
            ' 300 becomes 800 and 3. The record is then rewritten in place at its own RecNo.
            a_VKT(outID).Fuuryou = a_VKT(outID).Fuuryou + FUU
            a_VKT(outID).RoomNum = a_VKT(outID).RoomNum + 1
            a_VKT(outID).setDataForFilePut()
            FileSystem.FilePut(FilePtr, a_VKT(outID), a_VKT(outID).RecNo)
            GoTo EndPath
        End If
        '空のレコードを検索
        Dim WORKRECID As Short = 0
        ' No match, so a slot is claimed. The first pass looks for an empty slot (ID -1, the state
        ' WriteVKeitou_1 leaves behind). Only if none exists does the second pass take a slot with
        ' ID -2.
        Dim idx As Short
        For idx = 1 To 750
            If a_VKT(a_VKTINDEX(idx)).ID = -1 Then
                WORKRECID = idx
                Exit For
            End If
        Next
        If WORKRECID = 0 Then
            '空がなかった時は削除済みレコードを検索
            For idx = 1 To 750
                If a_VKT(a_VKTINDEX(idx)).ID = -2 Then
                    WORKRECID = idx
                    Exit For
                End If
            Next
        End If

        ' When both passes fail, nothing is written, ID keeps its incoming value, and the function
        ' still returns 0.
        If WORKRECID = 0 Then GoTo EndPath
        'データの書込み
        ID = WORKRECID
        ID = a_VKTINDEX(ID)
        ' Setting ID to the record's own RecNo moves the slot out of the -1/-2 free states, so
        ' later slot searches skip it.
        a_VKT(ID).ID = a_VKT(ID).RecNo 'IDを設定
        a_VKT(ID).Syubetu = syu
        a_VKT(ID).Kigou = Kigou
        a_VKT(ID).Meisyou = Meisyou
        a_VKT(ID).Fuuryou = FUU
        a_VKT(ID).RoomNum = 1
        a_VKT(ID).setDataForFilePut()
        FileSystem.FilePut(FilePtr, a_VKT(ID), a_VKT(ID).RecNo)
        ' On return, ID holds the logical index position rather than the physical slot, the same
        ' form that SearchVKeitou reports.
        ID = WORKRECID

    EndPath:
        If FilePtr > 0 Then FileSystem.FileClose(FilePtr)

        WriteVKeitou_2 = WORKID
        AppMain.GBLDebugTrace.ZZExit("WriteVKeitou_2 " & WORKID)
        Exit Function

        '   **********   エラートラップ  **********
    ErrorHandler:
        ' File errors are re-raised with a message from FileErrorMessage, so the caller's handler
        ' receives the error instead of a return code.
        WORKID = -2
        Err.Description = FILOPEN.FileErrorMessage(Err.Number, "作業用ファイル ACP")
        Err.Raise(Err.Number, Err.Source, Err.Description)

        Exit Function
    End Function
    '***********************************************************************************
    '   処理概要    : 排気系統レコードの書込み
    '   処理説明    : 室データを更新した時に排気系統も更新する
    '   変数説明    : 
    '       IN      : ID        書込み位置
    '                 FUU       風量
    '                 a_VKTINDEX　VKTINDEXファイル
    '                 a_VKT     VKTファイル
    '       OUT     : WriteVKeitou_1 : 0:正常  -1:myError  -2:Error
    '***********************************************************************************
    Private Function WriteVKeitou_1(ByRef ID As Short, ByRef FUU As Integer, ByRef a_VKTINDEX() As Short, ByRef a_VKT() As typAcv.VktRec) As Short
        ' RecID is the physical slot that the logical position ID maps to through a_VKTINDEX.
        Dim WORKID As Short
        Dim RecID As Short

        On Error GoTo ErrorHandler
        AppMain.GBLDebugTrace.ZZEnt("WriteVKeitou_1")
        '排気系統ファイルのオープン
        WORKID = 0
        Dim FilePtr As Short = FILOPEN.FileOpenMan(gblAce.GBL_WorkingDirectory & ".VKT", "RAND_W", Len(a_VKT(0)))
        If FilePtr < 0 Then
            WORKID = -1
            GoTo EndPath
        End If
        'ファイルの書込み
        RecID = a_VKTINDEX(ID)
        ' This is the reverse of WriteVKeitou_2: one room leaves the system and its airflow is
        ' subtracted. Fuuryou is clamped so it never goes below 0.
        a_VKT(RecID).RoomNum = a_VKT(RecID).RoomNum - 1
        a_VKT(RecID).Fuuryou = a_VKT(RecID).Fuuryou - FUU
        If a_VKT(RecID).Fuuryou < 0 Then
            a_VKT(RecID).Fuuryou = 0
        End If
        '系統に属する室がなくなった時のみデータの削除を行う
        '取込みデータを削除する時現在行っている
        If a_VKT(RecID).RoomNum <= 0 Then
            a_VKT(RecID).ID = -1
            a_VKT(RecID).Syubetu = 0
            a_VKT(RecID).Kigou = "**********"
            a_VKT(RecID).Meisyou = "********************"
            a_VKT(RecID).Fuuryou = 0
        End If
        ' The record is written back at its own RecNo whether it was only decremented or cleared.
        a_VKT(RecID).setDataForFilePut()
        FileSystem.FilePut(FilePtr, a_VKT(RecID), a_VKT(RecID).RecNo)

EndPath:
        If FilePtr > 0 Then FileSystem.FileClose(FilePtr)

        WriteVKeitou_1 = WORKID
        AppMain.GBLDebugTrace.ZZExit("WriteVKeitou_1 " & WORKID)
        Exit Function

' Errors are re-raised with the file error text, the same as in WriteVKeitou_2.
ErrorHandler:
        WORKID = -2
        Err.Description = FILOPEN.FileErrorMessage(Err.Number, "作業用ファイル ACP")
        Err.Raise(Err.Number, Err.Source, Err.Description)

    End Function

#End Region

    '***********************************************************************************
    '   処理概要    : 空いた排気系統レコードのチェック
    '   処理説明    : 空いた排気系統レコードの数をチェックする
    '                 排気系統数が750を超える場合エラーとする
    '   変数説明    : 
    '       IN      : なし
    '       OUT     : miCheckEmptyKeitoRec : 0:正常  -1:異常
    '***********************************************************************************
    Private Function miCheckEmptyKeitoRec() As Short

        On Error GoTo ErrorHandler
        AppMain.GBLDebugTrace.ZZEnt("frmKInpRoom.miCheckEmptyKeitoRec")
        ' Presetting -1 makes the error path report failure, because the handler only records a
        ' traceback and leaves the return value alone.
        miCheckEmptyKeitoRec = -1
        ' status is the net change in the number of systems this edit would cause. It drops by 1
        ' for each old system left with no rooms and rises by 1 for each new symbol with no
        ' existing record.
        Dim status As Short = 0
        Dim IDX As Short = 0
        Dim FUU As Short = 0

        '★新排気系統記号が元からあったレコードの排気系統記号と異なった場合
        If ROMREC.VRM.EXKeitouID > 0 Then
            IDX = gblACVind.GBL_VKTINDEX(ROMREC.VRM.EXKeitouID)
            If Trim(gblACVind.GBL_VKT(IDX).Kigou) <> Trim(EXKigou) Then
                FUU = gblACVind.GBL_VKT(IDX).RoomNum - 1
                If FUU <= 0 Then
                    status = status - 1
                End If
            End If
        End If
        '★新排気系統記号の検索
        If Trim(EXKigou) <> "" Then
            ' Type 1 is searched for the exhaust symbol and type 2 for the supply symbol, the same
            ' type codes stored in Syubetu.
            SearchVKeitou((1), EXKigou, gblACVind.GBL_VKTINDEX, gblACVind.GBL_VKT, gblACVind.GBL_NUMVKT, IDX)
            If IDX < 1 Then
                status = status + 1
            End If
        End If
        '★給気系統記号が元からあったレコードの給気系統記号と異なった場合
        If ROMREC.VRM.SAKeitouID > 0 Then
            IDX = gblACVind.GBL_VKTINDEX(ROMREC.VRM.SAKeitouID)
            If Trim(gblACVind.GBL_VKT(IDX).Kigou) <> Trim(SAKigou) Then
                FUU = gblACVind.GBL_VKT(IDX).RoomNum - 1
                If FUU <= 0 Then
                    status = status - 1
                End If
            End If
        End If
        '★新給気系統記号の検索
        If Trim(SAKigou) <> "" Then
            SearchVKeitou((2), SAKigou, gblACVind.GBL_VKTINDEX, gblACVind.GBL_VKT, gblACVind.GBL_NUMVKT, IDX)
            If IDX < 1 Then
                status = status + 1
            End If
        End If
        ' Worked example: GBL_NUMVKT is 750 and the old exhaust system has 1 room. Moving the room
        ' to a new exhaust symbol gives status -1 + 1 = 0, so 750 is not above 750 and the check
        ' passes. A new supply symbol on top of that would give 751 and fail.
        If gblACVind.GBL_NUMVKT + status > 750 Then
            miCheckEmptyKeitoRec = -1
        Else
            miCheckEmptyKeitoRec = 0
        End If
        AppMain.GBLDebugTrace.ZZExit("frmKInpRoom.miCheckEmptyKeitoRec")
        Exit Function
ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
    End Function

#Region "排気系統の検索"

    '***********************************************************************************
    '   処理概要    : 系統情報の取得
    '   処理説明    : 室レコードの排気系統・給気系統の記号と名称を取得する
    '   変数説明    : 
    '       IN      : ROMREC      室レコード
    '       OUT     : EXKigou, EXMeisyou, SAKigou, SAMeisyou
    '***********************************************************************************
    Private Sub SetInpKeitoInf(ByRef ROMREC As typAcr.RoomConditionRec, _
                                   ByRef a_VKT() As typAcv.VktRec, ByRef a_NUMVKT As Object, ByRef a_VKTINDEX() As Short, _
                                   ByRef EXKigou As String, ByRef EXMeisyou As String, ByRef SAKigou As String, ByRef SAMeisyou As String)

        ' A KeitouID of 0 or less means no system is assigned. The outputs are then padded to 10
        ' and 20 spaces, the exact blank form that ROOMCHK compares against Space(10).
        If ROMREC.VRM.EXKeitouID > 0 Then
            EXKigou = a_VKT(a_VKTINDEX(ROMREC.VRM.EXKeitouID)).Kigou
            EXMeisyou = a_VKT(a_VKTINDEX(ROMREC.VRM.EXKeitouID)).Meisyou
        Else
            EXKigou = Space(10)
            EXMeisyou = Space(20)
        End If
        If ROMREC.VRM.SAKeitouID > 0 Then
            SAKigou = a_VKT(a_VKTINDEX(ROMREC.VRM.SAKeitouID)).Kigou
            SAMeisyou = a_VKT(a_VKTINDEX(ROMREC.VRM.SAKeitouID)).Meisyou
        Else
            SAKigou = Space(10)
            SAMeisyou = Space(20)
        End If
    End Sub

    '   **********  サブルーチン群  **********

    '***********************************************************************************
    '   処理概要    : 排気系統のサーチ用サブルーチン
    '   処理説明    : 
    '   変数説明    : 
    '       IN      : syu       排気系統種類
    '                 KTO       記号
    '       OUT     : SearchIndex 系統がない時は0
    '***********************************************************************************
    Private Sub SearchVKeitou(ByRef syu As Short, ByRef KTO As String, ByRef a_VKTINDEX() As Short, ByRef a_VKT() As typAcv.VktRec, ByRef a_NUMVKT As Object, ByRef SearchIndex As Short)
        Dim Point As Short

        ' The result is a logical position from 1 to 750, not a physical array slot, and 0 means
        ' not found. The first matching position wins.
        SearchIndex = 0
        For Point = 1 To 750
            ' Both type and symbol must match, and trailing spaces are ignored. A supply system
            ' and an exhaust system can therefore share a symbol without colliding.
            If syu = a_VKT(a_VKTINDEX(Point)).Syubetu And VB.RTrim(KTO) = VB.RTrim(a_VKT(a_VKTINDEX(Point)).Kigou) Then
                SearchIndex = Point
                Exit For
            End If
        Next Point
    End Sub
    '***********************************************************************************
    '   処理概要    : 室記号のチェック
    '   処理説明    : 記号が未入力、同じ記号が既に存在する時に
    '                 LastCondに-1、-2を設定し終了。
    '   変数説明    : 
    '       IN      : tmp       室記号
    '                 nowrec    データナンバー
    '                 a_RMDINDEX 室ファイル
    '                 a_NUMRMD  室ファイル数
    '                 LastCond  存在チェックの結果
    '                               0 : 正常
    '                              -1 : 未入力
    '                              -2 : 重複
    '       OUT     : なし
    '***********************************************************************************
    Private Sub Check_RoomKigou(ByRef tmp As String, ByRef nowrec As Short, ByRef a_RMDINDEX() As typAcv.RoomIndexRec, ByRef a_NUMRMD As Short, ByRef LastCond As Short)

        ' The codes are 0 for OK, -1 for a blank or whitespace-only symbol, and -2 for a
        ' duplicate.
        LastCond = 0
        If Trim(tmp) = "" Then
            LastCond = -1
        Else
            Dim i As Short
            ' The room's own position nowrec is skipped, so re-entering a room's current symbol is
            ' not reported as a duplicate. The comparison is exact, with no trimming, which is why
            ' callers pad to six characters first.
            For i = 1 To a_NUMRMD
                If nowrec <> i And tmp = a_RMDINDEX(i).Kigou Then
                    LastCond = -2
                    Exit For
                End If
            Next
        End If
    End Sub
    '***********************************************************************************
    '   処理概要    : ＯＫ押下時に必須項目のチェックを行う
    '   処理説明    : 階、室記号、面積、天井高、等が入力されていない時にメッセージを表示する
    '                 かつＬＡＳＴＣＯＮＤに－Ｎを設定しサブルーチンを抜ける
    '   変数説明    : 
    '       IN      : EDT           システムアクティビティ用構造体
    '                 EXKigou       排気系統記号
    '                 SAKigou       給気系統記号
    '                 CALCFLG       計算フラグ
    '                 LastCond      存在チェックの結果
    '       OUT     : なし
    '***********************************************************************************
    Private Sub ROOMCHK(ByRef EDT As typAcr.RoomConditionRec, ByRef EXKigou As String, ByRef SAKigou As String, ByRef CALCFLG As Short, ByRef LastCond As Short)

        ' Checks run in order and stop at the first failure, so only one message is shown. The
        ' basic room fields come first, then the calculation flag, then the system symbols.
        LastCond = 0
        ' CheckRoomInf's codes (-1, -3, -4, -5) pass straight through to the caller. The remaining
        ' checks run only when it reports 0.
        CheckRoomInf(EDT, LastCond)
        If LastCond = 0 Then
            '換気量計算フラグをチェック
            If CALCFLG <> 1 Then
                MsgBox("換気量計算がされていません、換気量計算を行ってください。", CShort(48 + 0), "換気量計算　室条件入力")
                LastCond = -9
            Else
                '種類が自然給気又は機械給気の場合、排気系統記号がブランクの場合
                If (EDT.VRM.Syubetu = 1 Or EDT.VRM.Syubetu = 3) And EXKigou = Space(10) Then
                    MsgBox("排気系統記号を入力してください。", CShort(48 + 0), "換気量計算　室条件入力")
                    LastCond = -8
                Else
                    '種類が自然排気又は機械排気の場合、給気系統記号がブランクの場合
                    If (EDT.VRM.Syubetu = 1 Or EDT.VRM.Syubetu = 2) And SAKigou = Space(10) Then
                        MsgBox("給気系統記号を入力してください。", CShort(48 + 0), "換気量計算　室条件入力")
                        LastCond = -7
                    End If
                End If
            End If
        End If
    End Sub
    '***********************************************************************************
    '   処理概要    : ＯＫ押下時に必須項目のチェックを行う
    '   処理説明    : 階、室記号、面積、天井高、等が入力されていない時にメッセージを表示する
    '                 かつＬＡＳＴＣＯＮＤに－Ｎを設定しサブルーチンを抜ける
    '   変数説明    : 
    '       IN      : EDT           システムアクティビティ用構造体
    '                 LastCond      存在チェックの結果
    '       OUT     : なし
    '***********************************************************************************
    Private Sub CheckRoomInf(ByRef EDT As typAcr.RoomConditionRec, ByRef LastCond As Short)
        ' Checked in order: symbol (-1), floor (-3), area (-4), ceiling height (-5). Area and
        ' height fail only when exactly 0.
        LastCond = 0

        If Trim(EDT.ROOM.Kigou) = "" Then
            MsgBox("室記号を入力してください。", CShort(48 + 0), "換気量計算　室条件入力")
            LastCond = -1
        Else
            If Trim(EDT.ROOM.Kai) = "" Then
                MsgBox("階を入力してください。", CShort(48 + 0), "換気量計算　室条件入力")
                LastCond = -3
            Else
                If EDT.ROOM.MENSEKI = 0 Then
                    MsgBox("面積を入力してください。", CShort(48 + 0), "換気量計算　室条件入力")
                    LastCond = -4
                Else
                    If EDT.ROOM.TAKASA = 0 Then
                        MsgBox("天井高を入力してください。", CShort(48 + 0), "換気量計算　室条件入力")
                        LastCond = -5
                    End If
                End If
            End If
        End If
    End Sub
#End Region

    '***********************************************************************************
    '   処理概要    : 室レコードの読込み
    '   処理説明    : 
    '   変数説明    : 
    '       IN      : recno     データナンバー
    '       OUT     : RoomRec
    '     Get_VRoom : 
    '                 0(OK),
    '                 -1(office file read error)
    '***********************************************************************************
    Private Function GetVRoom(ByRef RecNo As Short, ByRef RoomRec As typAcr.RoomConditionRec) As Short
        Dim FP As Short

        GetVRoom = 0
        On Error GoTo ErrorHandler
        AppMain.GBLDebugTrace.ZZEnt("GetVRoom")
        '室ファイルのオープン
        FP = FILOPEN.FileOpenMan(gblAce.GBL_WorkingDirectory & ".ROM", "RAND_R", typAcr.RoomConditionRecLength)
        ' -1 reports an open failure. Read errors instead go to the handler, which re-raises them.
        If FP < 0 Then
            GetVRoom = -1
        Else
            ' RoomRec is replaced with a clone of the empty template before the read, so FileGet
            ' fills a fresh instance rather than the caller's previous one.
            RoomRec = EMPTYROMREC.Clone()
            FileSystem.FileGet(FP, RoomRec, RecNo)
        End If
        If FP > 0 Then FileSystem.FileClose(FP)
        AppMain.GBLDebugTrace.ZZExit("GetVRoom")

        Exit Function
        '   **********   エラートラップ  **********
ErrorHandler:
        GetVRoom = -2
        Err.Description = FILOPEN.FileErrorMessage(Err.Number, "作業用ファイル ROM")
        Err.Raise(Err.Number, Err.Source, Err.Description)

        Exit Function
    End Function
    '***********************************************************************************
    '   処理概要    : 室レコードの更新
    '   処理説明    : 
    '   変数説明    : 
    '       IN      : Row       データ行
    '                 Col       データ列
    '       OUT     : なし
    '***********************************************************************************
    Private Sub EditRoom(ByRef Row As Integer, ByRef Col As Integer)
        Dim tmp As String
        Dim clp1, clp2, STR1 As String
        Dim BUFYOUSEKI, VAL As Double
        Dim LastCond As Short 'Ｃｈｅｃｋｒｏｏｍ＆Ｃｈｅｃｋｋｉｇｏｕ関数の戻り値用

        Dim MSGSTR As String
        MSGSTR = ""

        ' データの取出し
        tmp = spdKRoom_Sheet1.Cells(Row - 1, Col - 1).Text
        ' Row and Col are 1-based, and the sheet is addressed 0-based. Each column sets one field
        ' of the module-level EDT record and may set the message text.
        Select Case Col
            Case 1
                ' The floor is left-trimmed and padded or truncated to exactly 2 characters. For
                ' example, "  3" becomes "3 ". The value is stored even when the format check
                ' fails, and only the message differs.
                STR1 = VB.Left(VB.LTrim(tmp) & "  ", 2)
                '階の型式をチェック
                AceVSub3.CheckRoomKaiKigou(STR1, LastCond)
                If LastCond = 0 Then
                    EDT.ROOM.Kai = STR1
                Else
                    EDT.ROOM.Kai = STR1
                    MSGSTR = "階を入力してください。"
                End If
            Case 2 '記号の設定
                ' Padding to 6 characters gives the exact fixed-width form that Check_RoomKigou
                ' compares with the stored symbols.
                STR1 = VB.Left(VB.LTrim(tmp) & "      ", 6)
                '室記号の長さをチェック
                Check_RoomKigou(STR1, nowrec, gblACVind.GBL_RMDINDEX, gblACVind.GBL_NUMRMD, LastCond)
                If LastCond = 0 Then
                    EDT.ROOM.Kigou = STR1
                Else
                    If LastCond = -1 Then
                        EDT.ROOM.Kigou = STR1
                        MSGSTR = "室記号を入力してください。"
                    Else
                        If LastCond = -2 Then
                            EDT.ROOM.Kigou = STR1
                            MSGSTR = "同一の室記号が既に存在します、再入力してください。"
                        End If
                    End If
                End If
            Case 3
                STR1 = VB.Trim(tmp)
                EDT.ROOM.Meisyou = STR1
            Case 4  '面積の入力時
                VAL = Strf_.ChgVal(tmp)
                ' A non-positive area is raised to 0.1, rounded with DROUND at factor 10 to match
                ' the one-decimal display, and capped at 9999.9.
                If VAL <= 0 Then
                    VAL = CDbl(0.1)
                End If
                VAL = Round.DROUND(VAL, 10)
                If VAL > 9999.9 Then
                    VAL = 9999.9
                End If
                spdKRoom_Sheet1.Cells(Row - 1, 3).Text = Strf_.strform(VAL, 6, 1)
                EDT.ROOM.MENSEKI = CSng(VAL)
                '容積の計算
                BUFYOUSEKI = EDT.ROOM.MENSEKI * EDT.ROOM.TAKASA
                EDT.ROOM.Youseki = CSng(Round.DROUND(BUFYOUSEKI, 10))
                '容積の表示
                spdKRoom_Sheet1.Cells(Row - 1, 5).Text = Strf_.strform(EDT.ROOM.Youseki, 8, 1)

            Case 5  '天井高の入力時
                VAL = Strf_.ChgVal(tmp)
                ' Height has a floor of 0.01 and a cap of 99.99, rounded at factor 100 for two
                ' decimals.
                If VAL <= 0.01 Then
                    VAL = CDbl(0.01)
                End If
                VAL = Round.DROUND(VAL, 100)
                If VAL > 99.99 Then
                    VAL = CDbl(99.99)
                End If
                spdKRoom_Sheet1.Cells(Row - 1, 4).Text = Strf_.strform(VAL, 6, 2)
                EDT.ROOM.TAKASA = CSng(VAL)
                '容積の計算
                BUFYOUSEKI = EDT.ROOM.MENSEKI * EDT.ROOM.TAKASA
                EDT.ROOM.Youseki = CSng(Round.DROUND(BUFYOUSEKI, 10))
                '容積の表示
                spdKRoom_Sheet1.Cells(Row - 1, 5).Text = Strf_.strform(EDT.ROOM.Youseki, 8, 1)

            Case 6
                ' Volume can also be typed directly. This overrides the computed product until
                ' area or height is edited again.
                VAL = Strf_.ChgVal(tmp)
                If VAL <= 0 Then
                    VAL = CDbl(0)
                End If
                VAL = Round.DROUND(VAL, 10)
                If VAL > 999999.9 Then
                    VAL = CDbl(999999.9)
                End If
                spdKRoom_Sheet1.Cells(Row - 1, 5).Text = Strf_.strform(VAL, 8, 1)
                EDT.ROOM.Youseki = CSng(VAL)
        End Select
        If MSGSTR <> "" Then
            Beep()
        End If
        lblMessage.Text = MSGSTR
        '上書きの場合と新規入力の場合で色を分ける
        clp1 = spdKRoom_Sheet1.Cells(0, Col - 1).Text
        clp2 = spdKRoom_Sheet1.Cells(1, Col - 1).Text
        If clp1 <> clp2 Then
            SetEnabledKoushin(Col, True)
        Else
            SetEnabledKoushin(Col, False)
        End If
    End Sub

    '***********************************************************************************
    '   処理概要    : データの書込み（室用）
    '   処理説明    : ヘッダー部分のデータを書き込む
    '   変数説明    : 
    '       IN      : EDT, EXKigou, EXMeisyou, SAKigou, SAMeisyou
    '       OUT     : なし
    '***********************************************************************************
    Private Sub DispRoomData(ByRef EDT As typAcr.RoomConditionRec, ByRef EXKigou As String, ByRef EXMeisyou As String, ByRef SAKigou As String, ByRef SAMeisyou As String)
        Dim BUF As String

        ' The flag is held at 0 while controls are filled programmatically and restored to 1 at
        ' the end.
        FrmActivateFlag = 0
        'データのセット
        BUF = RTrim(EDT.ROOM.Kai) & vbTab & _
              RTrim(EDT.ROOM.Kigou) & vbTab & _
              RTrim(EDT.ROOM.Meisyou) & vbTab & _
              Strf_.strform(EDT.ROOM.MENSEKI, 6, 1) & vbTab & _
              Strf_.strform(EDT.ROOM.TAKASA, 5, 2) & vbTab & _
              Strf_.strform(EDT.ROOM.Youseki, 8, 1)
        ' The six fields are tab-separated and pasted into row 0, the editable row.
        AppUtilForDotNet.setSPDClip(spdKRoom_Sheet1, 0, 0, 1, 6, BUF)

        'スプレッドの設定
        If EDT.Cond = 0 Or EDT.Cond = 2 Then
            lblSyurui.Text = "【ACE】"
            spdKRoom_Sheet1.Cells(0, 5).BackColor = System.Drawing.SystemColors.Window
            spdKRoom_Sheet1.Cells(0, 5).Locked = False
            spdKRoom_Sheet1.Cells(0, 3, 0, 4).BackColor = System.Drawing.SystemColors.Window
            spdKRoom_Sheet1.Cells(0, 3, 0, 4).Locked = False
            Check1.Visible = False
        ElseIf EDT.Cond = 1 Or EDT.Cond = 3 Then
            lblSyurui.Text = "【MECH】"
            spdKRoom_Sheet1.Cells(0, 3, 0, 5).Locked = True
            spdKRoom_Sheet1.Cells(0, 3, 0, 5).BackColor = System.Drawing.ColorTranslator.FromOle(&H80FFFF)
            Check1.Visible = True
        End If
        'スプレッドの設定
        spdKRoom_Sheet1.Cells(1, 0, 1, spdKRoom_Sheet1.ColumnCount - 1).Locked = True

        ' Syubetu is 1-based and the combo box is 0-based, so Syubetu 1 selects the first entry.
        cboKankiSyubetsu.SelectedIndex = EDT.VRM.Syubetu - 1
        Check1.CheckState = EDT.VRM.FukaKouryo
        EnabledES()            'スプレッドの使用可否をセット
        setKeisanHoushiki(EDT.VRM.KeisanNo)
        DispKTDATA(EDT, EXKigou, EXMeisyou, SAKigou, SAMeisyou)

        FrmActivateFlag = 1

    End Sub
    '***********************************************************************************
    '   処理概要    : データの書込み（室用）
    '   処理説明    : ヘッダー部分のデータを書き込む
    '   変数説明    : 
    '       IN      : EDT, EXKigou, EXMeisyou, SAKigou, SAMeisyou
    '       OUT     : なし
    '***********************************************************************************
    Private Sub DispRoomDataBack(ByRef EDT As typAcr.RoomConditionRec, ByRef EXKigou As String, ByRef EXMeisyou As String, ByRef SAKigou As String, ByRef SAMeisyou As String)
        Dim BUF As String
        FrmActivateFlag = 0

        'データのセット
        BUF = RTrim(EDT.ROOM.Kai) & vbTab & _
              RTrim(EDT.ROOM.Kigou) & vbTab & _
              RTrim(EDT.ROOM.Meisyou) & vbTab & _
              Strf_.strform(EDT.ROOM.MENSEKI, 6, 1) & vbTab & _
              Strf_.strform(EDT.ROOM.TAKASA, 5, 2) & vbTab & _
              Strf_.strform(EDT.ROOM.Youseki, 8, 1)
        ' Uses the same layout as DispRoomData but targets row 1. This fixes the baseline that
        ' edits in row 0 are compared with.
        AppUtilForDotNet.setSPDClip(spdKRoom_Sheet1, 1, 0, 1, 6, BUF)
        '旧データの保存
        BAKROOM(0) = EDT.VRM.Syubetu
        BAKROOM(15) = EDT.VRM.FukaKouryo
        BAKROOM(1) = EDT.VRM.KeisanNo
        '詳細を表示
        DispKTDATABack(EDT, EXKigou, EXMeisyou, SAKigou, SAMeisyou)
        BAKROOM(3) = 0
        FrmActivateFlag = 1
    End Sub
End Class
