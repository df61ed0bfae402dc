Option Strict Off
Option Explicit On

''' <summary>
''' The MECH systems of the document (typAck.EF5_ACE), one per record of the working .EF5 file. Record n is
''' element n of the array; element 0 is not used.
''' </summary>
Module FILEF5

    '----------------------------------------------------------------------------
    ' プロシージャ関連
    '----------------------------------------------------------------------------

    Public Function EF5GET(ByRef nt As Short, ByRef krm() As typAck.EF5_ACE) As Short
        '   機能          :作業用ファイル(.EF5)からMECHの系統情報を読み込む
        '   引数          :nt      O   系統数（ファイルがない時は０）
        '                  krm()   O   系統情報（1～nt、各要素は Initialize 済みのこと）
        '   戻値          :0         正常終了

        Dim wFileNO As Short
        Dim fname As String
        Dim i As Short

        On Error GoTo EF5GET_ERR

        GBLDebugTrace.ZZEnt("EF5GET")

        ' nt is cleared first, so a missing file still returns 0 with a count of 0 and leaves krm
        ' untouched.
        nt = 0
        fname = gblAce.GBL_WorkingDirectory & ".EF5"
        If ExistFile(fname, vbArchive) Then
            ' The record length comes from element 0, so that element must be initialised even
            ' though it is never filled.
            wFileNO = FILOPEN.FileOpenMan(fname, "RAND_R", Len(krm(0)))
            ' Int drops a partial trailing record; a file holding three and a half records gives
            ' nt = 3.
            nt = Int(LOF(wFileNO) / Len(krm(0)))
            ' Records beyond the array's upper bound are silently not read.
            If nt > UBound(krm) Then nt = UBound(krm)
            For i = 1 To nt
                krm(i).names = ""
                FileGet(wFileNO, krm(i), i)         'レコード取り出し
            Next i
            FileClose(wFileNO)
        End If
        EF5GET = 0

        GBLDebugTrace.ZZExit("EF5GET " & nt)
        Exit Function

EF5GET_ERR:
        ' Errors are not turned into a return code: the same error number is raised again with a
        ' file-specific message, so callers only ever see 0 or an exception.
        Err.Description = FILOPEN.FileErrorMessage(Err.Number, "作業用ファイル EF5")
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function

    Public Function EF5PUT(ByRef nt As Short, ByRef krm() As typAck.EF5_ACE) As Short
        '   機能          :MECHの系統情報を作業用ファイル(.EF5)に書き込む
        '   引数          :nt      I   系統数
        '                  krm()   I   系統情報（1～nt）
        '   戻値          :0         正常終了
        '   備考          :ファイルは作り直す（MECHから写した直後はMECHのレコード長のため）

        Dim wFileNO As Short
        Dim fname As String
        Dim i As Short

        On Error GoTo EF5PUT_ERR

        GBLDebugTrace.ZZEnt("EF5PUT")

        fname = gblAce.GBL_WorkingDirectory & ".EF5"
        ' The old file is deleted before writing, so records past nt from an earlier, longer file
        ' cannot remain.
        If Dir(fname) <> "" Then
            Kill(fname)
        End If
        ' The same record length as EF5GET is used, so a file written here reads back with
        ' matching records.
        wFileNO = FILOPEN.FileOpenMan(fname, "RAND_W", Len(krm(0)))
        ' With nt = 0 an empty file is left; an nt above the array bound fails on the index and
        ' goes to the error handler.
        For i = 1 To nt
            krm(i).setDataForFilePut()
            FilePut(wFileNO, krm(i), i)         'レコード書き込み
        Next i
        FileClose(wFileNO)
        EF5PUT = 0

        GBLDebugTrace.ZZExit("EF5PUT")
        Exit Function

EF5PUT_ERR:
        Err.Description = FILOPEN.FileErrorMessage(Err.Number, "作業用ファイル EF5")
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function

    Public Function EF5GET_MECH(ByRef nt As Short, ByRef krm() As typAck.EF5_ACE) As Short
        '   機能          :MECHの物件データ（作業フォルダの Unknown.EF5）から系統情報を読み込み、
        '                  ACEの系統情報に移す（使用済フラグは０）
        '   引数          :nt      O   系統数（ファイルがない時は０）
        '                  krm()   O   系統情報（1～nt、各要素は Initialize 済みのこと）
        '   戻値          :0         正常終了

        Dim wFileNO As Short
        Dim fname As String
        Dim i As Short
        Dim j As Short
        Dim F5 As typMech1.EF5

        On Error GoTo EF5GETM_ERR

        GBLDebugTrace.ZZEnt("EF5GET_MECH")

        nt = 0
        F5.Initialize()
        ' The source file is read from the temporary folder under a fixed name, not from the
        ' working directory.
        fname = gblAce.GBL_TMPD & "Unknown" & ".EF5"
        If ExistFile(fname, vbArchive) Then
            ' Records are read with the MECH layout's length, which differs from the ACE layout,
            ' so each record is copied into krm field by field.
            wFileNO = FILOPEN.FileOpenMan(fname, "RAND_R", Len(F5))
            nt = Int(LOF(wFileNO) / Len(F5))
            If nt > UBound(krm) Then nt = UBound(krm)
            For i = 1 To nt
                F5.names = ""
                FileGet(wFileNO, F5, i)         'レコード取り出し
                krm(i).names = F5.names
                krm(i).Num = F5.Num
                krm(i).flag = 0
                ' All 1000 room entries are copied, so both room arrays need at least indices 0 to
                ' 999.
                For j = 0 To 999
                    krm(i).RoomRec_Renamed(j) = F5.RoomRec_Renamed(j)
                Next j
            Next i
            FileClose(wFileNO)
        End If
        EF5GET_MECH = 0

        GBLDebugTrace.ZZExit("EF5GET_MECH " & nt)
        Exit Function

EF5GETM_ERR:
        Err.Description = FILOPEN.FileErrorMessage(Err.Number, "MECH ファイル EF5")
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function

End Module
