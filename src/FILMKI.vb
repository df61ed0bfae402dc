' Reads, writes, frees and allocates fixed-length ACPMakerInfo records in a random-access file
' whose path is the active document's working directory plus ".MKI", and links an ACP record to an
' MKI record number. MKIGET and MKIPUT each handle one record. MKIRECDEL reads a record through
' MKIGET and writes it back through MKIPUT with DiscrimNo set to -1. MKIEmptyRecNoGet treats any
' DiscrimNo below 1 as free, so freed slots are reused before the file grows. SETMKIRECTOACP
' writes the MKI number into a record of the ".ACP" file.
Option Strict Off
Option Explicit On
Module FILMKI

    '****************************************************************
    '  [機能概要]
    '           MKIファイルを呼び出し、指定レコード番号のデータを返す
    '
    '  [引数]   piRecNo       レコード番号
    '           poMakerInfo   MKIデータ格納変数
    '  [戻り値] Integer : 0:正常
    '                   : Other:エラー
    '****************************************************************
    Function MKIGET(ByRef poMakerInfo As typAcp.ACPMakerInfo, ByVal piRecNo As Short) As Short
        On Error GoTo ErrorHandler
        Dim letCOM_Mki As typAcp.ACPMakerInfo

        Dim liFileNo As Integer
        Dim lsFilePath As String
        Dim liRtn As Short

        Dim objDocument As Document

        Call GBLDebugTrace.ZZEnt("MKIGET")
        'Initialize()は最初に読んでおく
        'Initializeの中の関数を呼んでいると
        'オブジェクトが使えないため
        letCOM_Mki.Initialize()

        ' The result starts at -1 and becomes 0 only when a record is read or the file is absent.
        ' An out-of-range record number returns -1 with poMakerInfo cleared.
        MKIGET = -1

        '2018.06.05 NEW 20180517 frmMakerPattern
        'アクティブドキュメントの作業用ディレクトリのMKIファイルを取得
        objDocument = GBL_Appli.GetActiveDocument
        lsFilePath = objDocument.GetWorkingDirectory & ".MKI"

        letCOM_Mki.ClearData()

        ' The caller's structure is cleared before anything is read, so a missing file returns 0
        ' with cleared data.
        poMakerInfo.ClearData()

        'NEW 20180517 frmMakerPattern
        If ExistFile_.ExistFile(lsFilePath, vbArchive) Then
            'ファイルが存在するならデータを読む

            'ファイルのオープン
            liFileNo = FreeFile()
            ' Each record is Len(letCOM_Mki) bytes long, so record n starts at byte (n-1) times
            ' that length. With LOF 300 and length 100, the check below accepts records 1 to 3 and
            ' rejects 0 and 4.
            FileOpen(liFileNo, lsFilePath, OpenMode.Random, , , Len(letCOM_Mki))

            '引数のレコード番号を確認
            If piRecNo > 0 And (LOF(liFileNo) / Len(letCOM_Mki)) >= piRecNo Then

                'ファイルから指定レコード番号のデータを読み込む
                FileGet(liFileNo, letCOM_Mki, piRecNo)

                ' The caller receives a Clone of the record just read into the local buffer.
                poMakerInfo = letCOM_Mki.Clone

                MKIGET = 0

            End If

            FileClose(liFileNo)
        Else
            'ファイルが存在しないなら初期化された値をセット
            MKIGET = 0
        End If

ReturnMKIGET:
        Call GBLDebugTrace.ZZExit("MKIGET")
        Exit Function

ErrorHandler:
        ' liFileNo stays 0 until FreeFile returns, so a file is closed here only once a number was
        ' taken.
        If 0 < liFileNo Then
            FileClose(liFileNo)
        End If

        ' The error is re-raised with its original number and text, so the caller sees the
        ' underlying failure.
        Err.Raise(Err.Number, Err.Source, Err.Description, Err.HelpFile, Err.HelpContext)

    End Function

    '****************************************************************
    '  [機能概要]
    '           MKIファイルに指定レコード番号のデータを書く
    '
    '  [引数]   piRecNo       レコード番号
    '           poMakerInfo   MKIデータ格納変数
    '  [戻り値] Integer : 0:正常
    '                   : Other:エラー
    '****************************************************************
    Function MKIPUT(ByRef poMakerInfo As typAcp.ACPMakerInfo, ByVal piRecNo As Short) As Short
        On Error GoTo ErrorHandler

        Dim letCOM_Mki As typAcp.ACPMakerInfo

        Dim liFileNo As Integer
        Dim lsFilePath As String

        Dim objDocument As Document

        Call GBLDebugTrace.ZZEnt("MKIPUT")
        'Initialize()は最初に読んでおく
        'Initializeの中の関数を呼んでいると
        'オブジェクトが使えないため
        letCOM_Mki.Initialize()

        ' The result is 0 even for a record number of 0 or below. In that case nothing is written
        ' and no file is opened.
        MKIPUT = 0

        If piRecNo > 0 Then

            '2018.06.05 NEW 20180517 frmMakerPattern
            'アクティブドキュメントの作業用ディレクトリのMKIファイルを取得
            objDocument = GBL_Appli.GetActiveDocument
            lsFilePath = objDocument.GetWorkingDirectory & ".MKI"

            'ファイルのオープン
            liFileNo = FreeFile()
            ' Random mode creates the file if it is missing, and FilePut past the end extends it.
            ' A number one beyond the last record, as MKIEmptyRecNoGet can return, therefore
            ' appends.
            FileOpen(liFileNo, lsFilePath, OpenMode.Random, , , Len(letCOM_Mki))

            'ファイルにデータを書き込む
            poMakerInfo.setDataForFilePut()
            ' setDataForFilePut is called on the caller's structure before it is written at
            ' piRecNo.
            FilePut(liFileNo, poMakerInfo, piRecNo)

            'ファイルのクローズ
            FileClose(liFileNo)

        End If

ReturnMKIGET:
        Call GBLDebugTrace.ZZExit("MKIPUT")
        Exit Function

ErrorHandler:
        If 0 < liFileNo Then
            FileClose(liFileNo)
        End If

        Err.Raise(Err.Number, Err.Source, Err.Description, Err.HelpFile, Err.HelpContext)

    End Function

    '****************************************************************
    '  [機能概要]
    '           MKIファイルの指定レコード番号を開放する
    '
    '  [引数]   piRecNo       レコード番号
    '  [戻り値] Integer : 0:正常
    '                   : Other:エラー
    '****************************************************************
    Function MKIRECDEL(ByVal piMakerRecNo As Short) As Short
        On Error GoTo ErrorHandler

        Dim lcMKI As New typAcp.ACPMakerInfo
        Dim liRtn As Short

        Call GBLDebugTrace.ZZEnt("MKIRECDEL")

        MKIRECDEL = 0
        ' Non-positive record numbers return 0 without touching the file.
        If piMakerRecNo <= 0 Then GoTo ReturnMKIRECDEL
        lcMKI.Initialize()

        ' If MKIGET reports out of range, nothing is written and 0 is still returned. If the file
        ' is absent, MKIGET returns 0 with cleared data, so the write below creates the file.
        liRtn = MKIGET(lcMKI, piMakerRecNo)
        If liRtn <> 0 Then GoTo ReturnMKIRECDEL

        ' Only the marker changes; the rest of the record is written back as read. -1 is below 1,
        ' so MKIEmptyRecNoGet will offer this slot again.
        lcMKI.DiscrimNo = -1
        ' MKIPUT's return value is not checked.
        Call MKIPUT(lcMKI, piMakerRecNo)

ReturnMKIRECDEL:
        Call GBLDebugTrace.ZZExit("MKIRECDEL")
        Exit Function

ErrorHandler:
        Err.Raise(Err.Number, Err.Source, Err.Description, Err.HelpFile, Err.HelpContext)
    End Function

    '****************************************************************
    '  [機能概要]
    '           MKIファイルに格納されているデータが
    '           空いているレコード番号を取得する。
    '  [引数]
    '           piRecNo      空いているレコード番号を返す
    '  [戻り値] Integer : 0:正常
    '                   : Other:エラー
    '  [備考]
    '****************************************************************
    '2018.06.07 NEW 20180517 frmMakerPattern //NEW
    Function MKIEmptyRecNoGet(ByRef piRecNo As Short) As Short
        On Error GoTo ErrorHandler

        Dim lerMKIInfo As typAcp.ACPMakerInfo

        Dim liFileNo As Integer
        Dim llMaxRecCnt As Short
        Dim llRecCnt As Short
        Dim lsFilePath As String

        Dim objDocument As Document

        Call GBLDebugTrace.ZZEnt("giGetMKIEmptyRecNo")

        'Initialize()は最初に読んでおく
        'Initializeの中の関数を呼んでいると
        'オブジェクトが使えないため
        lerMKIInfo.Initialize()

        ' Both the result and piRecNo stay -1 unless a path below sets them.
        MKIEmptyRecNoGet = -1

        lerMKIInfo.Initialize()

        piRecNo = -1

        '2018.06.08 NEW EmptySlotNumberの障害対応 frmCutSlot
        'アクティブドキュメントの作業用ディレクトリのMKIファイルを取得
        '2018.06.05 NEW 20180517 frmMakerPattern
        objDocument = GBL_Appli.GetActiveDocument
        lsFilePath = objDocument.GetWorkingDirectory & ".MKI"

        '2018.06.08 NEW 20180517 frmMakerPattern
        lerMKIInfo.ClearData()

        If ExistFile_.ExistFile(lsFilePath, vbArchive) Then
            'ファイルが存在するならデータを読む

            'ファイルのオープン
            liFileNo = FreeFile()
            ' The record count is LOF divided by the record length. LOF 300 with length 100 gives
            ' 3 records, so the default answer becomes 4.
            FileOpen(liFileNo, lsFilePath, OpenMode.Random, , , Len(lerMKIInfo))

            'ファイルレコード番号最大値を得る
            llMaxRecCnt = LOF(liFileNo) / Len(lerMKIInfo)

            '空きレコードを得る
            piRecNo = llMaxRecCnt + 1
            ' The scan runs from record 1 upward, and the first record with DiscrimNo below 1
            ' wins, so the lowest free slot is chosen. An existing empty file gives a count of 0,
            ' skips the loop and answers 1.
            For llRecCnt = 1 To llMaxRecCnt

                'ファイルから指定レコード番号のデータを読み込む
                FileGet(liFileNo, lerMKIInfo, llRecCnt)

                If lerMKIInfo.DiscrimNo < 1 Then
                    'レコード番号を返す
                    piRecNo = llRecCnt
                    Exit For
                End If
            Next

            ' The file is closed before success is reported. An error inside the loop is handled
            ' by ErrorHandler, which closes it there.
            FileClose(liFileNo)

            MKIEmptyRecNoGet = 0
        Else
            'ファイルが存在しないならレコード番号をセット
            piRecNo = 1
            ' With no file, record 1 is offered; MKIPUT will create the file on its first write.
            MKIEmptyRecNoGet = 0
        End If

ReturnEmptyRecNoGet:
        Call GBLDebugTrace.ZZExit("giGetMKIEmptyRecNo")
        Exit Function

ErrorHandler:
        If 0 < liFileNo Then
            FileClose(liFileNo)
        End If

        Err.Raise(Err.Number, Err.Source, Err.Description, Err.HelpFile, Err.HelpContext)

    End Function

    '2018.06.07 NEW 20180517 frmMakerPattern
    '*********************************************************************************
    '*  [機能]
    '*
    '*  [引数]  (In)    piACPRecNo  : ACPレコード番号
    '*          (In)    piMKIRecNo  : MKIレコード番号
    '*
    '*          Function Return Value  :  0      正常処理
    '*                                 : <0      エラー
    '*
    '*  [備考] フィールドの更新は Hos.Cndraw のコントロールを利用する
    '*
    '*  [作成] 1998/ 5/29
    '*
    '*  [改訂] 
    '*
    '*********************************************************************************
    Function SETMKIRECTOACP(ByVal piACPRecNo As Short, ByVal piMKIRecNo As Short) As Short
        On Error GoTo ErrorHandler

        Dim liRtn As Short
        Dim letCOM_MkiInfo As typAcp.ACPMakerInfo
        Dim liInFileNo As Short
        Dim letCOM_AcpInfo As typAcp.ACPInformRec
        Dim liOutFileNo As Short
        Dim lsFileName As String
        Dim liRtnCode As Integer
        Dim lsMsg As String

        Call GBLDebugTrace.ZZEnt("SETMKIRECTOACP")
        letCOM_MkiInfo.Initialize()
        SETMKIRECTOACP = 0
        letCOM_AcpInfo.Initialize()

        ' This path comes from gblAce.GBL_WorkingDirectory, not from the active document used by
        ' the MKI routines.
        lsFileName = gblAce.GBL_WorkingDirectory & ".ACP"
        ' FileOpenMan returns a negative number when the open fails. The record length is taken
        ' from ACPInformRec.
        liInFileNo = FILOPEN.FileOpenMan(lsFileName, "RAND_RW", Len(letCOM_AcpInfo))
        If liInFileNo < 0 Then
            liRtn = -1 : GoTo ReturnProcess
        End If
        ' This is a read-modify-write: only MakerRecNo is replaced, and the other fields go back
        ' unchanged at the same record number.
        FileGet(liInFileNo, letCOM_AcpInfo, piACPRecNo) : letCOM_AcpInfo.MakerRecNo = piMKIRecNo
        FilePut(liInFileNo, letCOM_AcpInfo, piACPRecNo)

        If liInFileNo > 0 Then FileClose(liInFileNo)
        Call GBLDebugTrace.ZZExit("SETMKIRECTOACP")
        Exit Function

' Reached only when the open failed, so the function returns -1.
ReturnProcess:
        If liInFileNo > 0 Then FileClose(liInFileNo)
        SETMKIRECTOACP = liRtn
        Call GBLDebugTrace.ZZExit("SETMKIRECTOACP " & liRtn)
        Exit Function

ErrorHandler:
        liRtn = -2
        ' The error description is replaced by FileErrorMessage, built from the error number and
        ' the working-file label. It is then re-raised with its number and source.
        With Err() : lsMsg = "作業用ファイル ACP" : .Description = FILOPEN.FileErrorMessage(.Number, lsMsg) : End With
        If liInFileNo > 0 Then FileClose(liInFileNo)
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function

End Module
