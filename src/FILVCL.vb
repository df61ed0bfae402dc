' Maintains a fixed-length random-access work file, named by the working directory plus ".VCL", in
' which each record carries an ID and the value -1 marks a free slot. Each of the three functions
' opens the file itself, takes the record count from file length divided by record size, visits
' records by 1-based position and closes the file before returning. REDVCL collects the records
' for an ID, DELVCL frees them, and WRTVCL replaces them, reusing matching and free slots before
' appending. Each returns 0 on success or -1 when the open fails, and raises any runtime error
' again with a message from FileErrorMessage.
Option Strict Off
Option Explicit On
Module FILVCL
    Public Function DELVCL(ByRef ID As Short) As Short
        '   機能          :VCLF にデータを書き込む関数
        '
        '   返り値        :0         正常終了
        '                 0以外      エラー
        '
        '   機能説明      :データを書き込む
        '
        '   備考          :

        Dim VCLREC As typAcv.VclRec     '   更新先バッファ

        Dim RecLen As Integer
        Dim VCLCNT As Integer
        Dim VCLI As Integer

        Dim wFileNO As Short

        Dim wRtnCode As Short
        '******************************************************************************
        wRtnCode = 0
        On Error GoTo DELVCL_ERR

        DELVCL = 0
        AppMain.GBLDebugTrace.ZZEnt("DELVCL")

        ' The record length given to the open must equal Len of the structure, so that the record
        ' numbers used by FileGet and FilePut fall on record boundaries.
        RecLen = Len(VCLREC)

        wFileNO = FILOPEN.FileOpenMan(gblAce.GBL_WorkingDirectory & ".VCL", "RAND_RW", RecLen)

        If (wFileNO < 0) Then
            wRtnCode = -1

        Else
            ' CType rounds the floating-point quotient, so the count is exact only when the file
            ' length is a whole multiple of the record length; a file 2.5 records long counts as
            ' 2.
            VCLCNT = CType(LOF(wFileNO) / Len(VCLREC), Integer)

            '   自動指標表データの更新
            For VCLI = 1 To VCLCNT
                '補助線情報の読込を１レコード毎にFileGetするように修正
                '１レコードにつき、FileGetを１回実施 2018-03-28追加
                FileGet(wFileNO, VCLREC, VCLI)

                ' Every match is freed, not only the first, and each record stays in place with ID
                ' -1 so that WRTVCL can reuse the slot later.
                If VCLREC.ID = ID Then
                    VCLREC.ID = -1                   '履歴番号クリア
                    VCLREC.setDataForFilePut()

                    FilePut(wFileNO, VCLREC, VCLI)

                End If
            Next VCLI
        End If

        '   ファイルクローズ
        If wFileNO > 0 Then FileClose(wFileNO)
        '*******************************************************************************
        DELVCL = wRtnCode

        AppMain.GBLDebugTrace.ZZExit("DELVCL " & wRtnCode)

        Exit Function

DELVCL_ERR:
        ' -2 is set here, but Err.Raise passes the error on to the caller as an exception, so this
        ' value is never returned.
        wRtnCode = -2
        If wFileNO > 0 Then FileClose(wFileNO)

        Err.Description = FileErrorMessage(Err.Number, "作業用ファイル VCL")
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function

    ''' <summary>
    ''' Matches go into ReadRec(1) up to ReadRec(RecNum) in file order, so the caller must size
    ''' ReadRec to hold every match; an index past its bound raises an error that the handler below
    ''' raises again. RecNum is reset only after a successful open, so on -1 it keeps the caller's
    ''' value.
    ''' </summary>
    Public Function REDVCL(ByRef ID As Short, ByRef ReadRec() As typAcv.VclRec, ByRef RecNum As Short) As Short
        '   機能          :VCLF から該当データを取得する関数
        '
        '   返り値        :0         正常終了
        '                  0以外      エラー
        '
        '   機能説明      :該当データを取得する
        '
        '   備考          :

        Dim VCLREC As typAcv.VclRec     '   更新先バッファ

        Dim RecLen As Integer
        Dim VCLCNT As Integer
        Dim VCLI As Integer
        Dim wFileNO As Short

        Dim wRtnCode As Short
        '******************************************************************************
        wRtnCode = 0
        On Error GoTo REDVCL_ERR

        REDVCL = 0
        AppMain.GBLDebugTrace.ZZEnt("REDVCL")

        RecLen = Len(VCLREC)

        wFileNO = FILOPEN.FileOpenMan(gblAce.GBL_WorkingDirectory & ".VCL", "RAND_RW", RecLen)

        If (wFileNO < 0) Then
            wRtnCode = -1

        Else
            '   該当数
            RecNum = 0

            '   ファイルから該当データを読み込む
            VCLCNT = CType(LOF(wFileNO) / Len(VCLREC), Integer)
            For VCLI = 1 To VCLCNT
                VCLREC.DAT1 = ""

                '補助線情報の読込を１レコード毎にFileGetするように修正
                '１レコードにつき、FileGetを１回実施 2018-03-28追加
                FileGet(wFileNO, VCLREC, VCLI)

                If VCLREC.ID = ID Then              '履歴名称と一致
                    RecNum = RecNum + 1
                    ReadRec(RecNum) = VCLREC
                End If

            Next VCLI
        End If

        '   ファイルクローズ
        If wFileNO > 0 Then FileClose(wFileNO)
        '*******************************************************************************
        REDVCL = wRtnCode

        AppMain.GBLDebugTrace.ZZExit("REDVCL " & wRtnCode)

        Exit Function

REDVCL_ERR:
        wRtnCode = -2
        If wFileNO > 0 Then FileClose(wFileNO)

        Err.Description = FileErrorMessage(Err.Number, gblAce.GBL_WorkingDirectory & ".VCL")
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function

    ''' <summary>
    ''' Replaces the records for ID with WriteRec(1) to WriteRec(RecNum), in order, writing them
    ''' into slots that already hold that ID or are free, appending the rest at the end, and then
    ''' freeing later records that still hold the ID.
    ''' </summary>
    Public Function WRTVCL(ByRef ID As Short, ByRef WriteRec() As typAcv.VclRec, ByRef RecNum As Short) As Short
        '   機能          :VCLF にデータを書き込む関数
        '
        '   返り値        :0         正常終了
        '                 0以外      エラー
        '
        '   機能説明      :データを書き込む
        '
        '   備考          :

        Dim VCLREC As typAcv.VclRec     '   更新先バッファ
        Dim wRecNum As Short            '   残レコード数

        Dim RecLen As Integer
        Dim VCLCNT As Integer
        Dim VCLI As Integer
        Dim VCLJ As Short

        Dim wFileNO As Short

        Dim wRtnCode As Short
        '******************************************************************************
        wRtnCode = 0
        On Error GoTo WRTVCL_ERR

        WRTVCL = 0
        AppMain.GBLDebugTrace.ZZEnt("WRTVCL")

        ' Every new record is stamped with ID first, so the matching below can compare stored IDs
        ' with WriteRec(1).ID.
        wRecNum = RecNum
        For VCLJ = 1 To wRecNum
            WriteRec(VCLJ).ID = ID
        Next VCLJ

        RecLen = Len(VCLREC)

        wFileNO = FILOPEN.FileOpenMan(gblAce.GBL_WorkingDirectory & ".VCL", "RAND_RW", RecLen)

        If (wFileNO < 0) Then
            wRtnCode = -1

        Else
            VCLCNT = CType(LOF(wFileNO) / Len(VCLREC), Integer)
            VCLI = 0                                    '   処理済レコード数
            VCLJ = 0                                    '   追加済み数
            ' Example with ID 3, two records and file IDs 3, -1, 7, 3, 3: position 1 takes
            ' WriteRec(1), position 2 takes WriteRec(2), and the loop ends with VCLI at 2.
            Do While wRecNum <> 0                       '   追加レコードあり

                VCLI = VCLI + 1                         'レコード位置

                ' Past the last existing record, each remaining WriteRec is appended at the next
                ' position; with file IDs 3, 7 and four records, position 1 is reused, 7 is
                ' skipped, and positions 3 to 5 are appended.
                If VCLI > VCLCNT Then             '   追加
                    VCLJ = VCLJ + 1
                    WriteRec(VCLJ).setDataForFilePut()
                    FilePut(wFileNO, WriteRec(VCLJ), VCLI)               '   追加レコードの書込み
                    wRecNum = wRecNum - 1             '   残レコード数－１
                Else             '   追加WriteRec位置まで
                    '補助線情報の読込を１レコード毎にFileGetするように修正
                    '１レコードにつき、FileGetを１回実施 2018-03-28追加
                    FileGet(wFileNO, VCLREC, VCLI)

                    '   書込み領域または追加レコードあり
                    If (VCLREC.ID = -1) Or (VCLREC.ID = WriteRec(1).ID) Then
                        VCLJ = VCLJ + 1
                        WriteRec(VCLJ).setDataForFilePut()
                        FilePut(wFileNO, WriteRec(VCLJ), VCLI) '   追加レコード位置に書込み
                        wRecNum = wRecNum - 1             '   残レコード数－１
                        '   WriteRec位置に来た
                    End If
                End If
            Loop

            '   残りのファイルレコード処理
            Do While CBool(VCLI < VCLCNT)
                ' The scan resumes after the last written position, so records with the ID that
                ' were not reused are freed; in the first example, positions 4 and 5 become -1 and
                ' position 3 keeps 7.
                VCLI = VCLI + 1

                '補助線情報の読込を１レコード毎にFileGetするように修正
                '１レコードにつき、FileGetを１回実施 2018-03-28追加
                FileGet(wFileNO, VCLREC, VCLI)

                ' With RecNum 0 the first loop does nothing and this scan covers the whole file,
                ' comparing each record with WriteRec(1).ID as the caller left it.
                If VCLREC.ID = WriteRec(1).ID Then '   該当レコード
                    VCLREC.ID = -1                   '履歴番号クリア
                    VCLREC.setDataForFilePut()
                    FilePut(wFileNO, VCLREC, VCLI)                      '   クリアレコードの書込み
                End If
            Loop
        End If

        '   ファイルクローズ
        If wFileNO > 0 Then FileClose(wFileNO)
        '*******************************************************************************
        WRTVCL = wRtnCode

        AppMain.GBLDebugTrace.ZZExit("WRTVCL " & wRtnCode)

        Exit Function

WRTVCL_ERR:
        wRtnCode = -2
        If wFileNO > 0 Then FileClose(wFileNO)

        Err.Description = FileErrorMessage(Err.Number, "作業用ファイル VCL")
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function

End Module
