' Keeps the equipment-name lookup and the working equipment files for the current job.
' ReadKikimeiTable must run before GetKeitouKikimei, because it fills the module array that the
' lookup searches to build a display name from a numeric code. The .KEI working file holds one
' fixed-length KeitouInformRec per record number, and a negative DiscrimNo marks a free slot.
' WriteKeitouInf writes at RecNo, giKeitouEmptyRecNo picks the next slot, gblCheckDupKEITOU checks
' symbols and mtGetKeitouList loads every record. The single-record .KSL file saves and restores
' gblAce.GBL_KEITOU, and file errors are re-raised with a message from FILOPEN.FileErrorMessage.
Option Strict Off
Option Explicit On

Imports ACE_R3.TypKiki

Module KeitouSub
    ''' <summary>
    ''' Count of loaded master records. Entries 1 to this value of PVT_KIKIDATA are valid, and index
    ''' 0 is never filled.
    ''' </summary>
    Private PVT_KIKIDATAMAX As Short
    ''' <summary>
    ''' Master records filled from index 1 by ReadKikimeiTable, so at most 30 fit.
    ''' </summary>
    Private PVT_KIKIDATA(30) As KikiRec
    '-----------------------------------------------------------------------
    'NAME:   GetKeitouKikimei()                              ACE機種名取得
    '
    'OVERVIEW:ACE機種名を取得
    '
    'RETURNS: 機種名
    '
    '最終更新日  '01/07/05
    '補足説明    読込済みの機種名称マスターを参照
    '-----------------------------------------------------------------------
    '**** 01/07/05 Kanki ****
    Function GetKeitouKikimei(ByRef KIKINO As Integer, ByVal EG As Short, ByVal pblIsSDU As Boolean) As String
    ' The name is built by scanning the master in file order. An exact code match replaces
    ' everything and ends the scan; otherwise the first record of the same leading group gives a
    ' base name and later matching group records add qualifiers.
    Dim K, m, miFlg As Short
    Dim D As String
    '**** 01/07/05 Kanki ****
    Dim IX As Short
    Dim w_EG As Short

        Const cFUNC_NAME As String = "GetKeitouKikimei"

		Call gbLDebugTrace.ZZEnt(cFUNC_NAME)

        ' w_EG counts exact 30305 records already passed, so EG picks the EG-th such record,
        ' counting from 0.
        w_EG = 0
        D = ""
        m = 0

        ' Codes below 10000 are never looked up and give an empty name.
        If KIKINO >= 10000 Then
        For K = 1 To PVT_KIKIDATAMAX
            If KIKINO = PVT_KIKIDATA(K).Syukei Then
                ' For example, with records 20000, 20100 and 20105 in that order, code 20105
                ' returns only the 20105 name, dropping the composite built from the first two.
                If KIKINO = 30305 Then
                    If EG = w_EG Then
                        D = Trim(PVT_KIKIDATA(K).Meisyo)
                        Exit For
                    Else
                        ' A 30305 record that is not the selected one falls through to the group
                        ' check below.
                        w_EG = w_EG + 1
                    End If
                Else
                    D = Trim(PVT_KIKIDATA(K).Meisyo)
                    Exit For
                End If
            End If
            ' Same group means the same code \ 10000; the first such record in file order becomes
            ' the base name.
            If KIKINO \ 10000 = PVT_KIKIDATA(K).Syukei \ 10000 Then
                If m = 0 Then
                    D = Trim(PVT_KIKIDATA(K).Meisyo)
                    m = m + 1

                    '    '**** 01/09/06 Kanki ****
                    If PVT_KIKIDATA(K).flag = 1 Then
                        ' For flag 1 records the first occurrence of that word is cut out; the 5
                        ' in Mid is the word's length in characters.
                        IX = InStr(D, "空気調和機")
                        If IX > 0 Then
                            D = Left(D, IX - 1) & Mid(D, IX + 5)
                        End If
                    End If
                    '    '**** 01/09/06 Kanki ****
                Else
                    miFlg = 0
                    ' Later group records qualify when they carry the same code with the last two
                    ' digits zero (20100 for 20105), the exact code, or middle two digits zero
                    ' with the same group and last digit (20005 for 20305).
                    If ((PVT_KIKIDATA(K).Syukei Mod 100 = 0) And (((PVT_KIKIDATA(K).Syukei \ 100)) = (KIKINO \ 100))) Then
                        miFlg = 1
                    ElseIf PVT_KIKIDATA(K).Syukei = KIKINO Then
                        miFlg = 1
                    ElseIf (PVT_KIKIDATA(K).Syukei \ 100 Mod 100 = 0) And (PVT_KIKIDATA(K).Syukei \ 10000 = KIKINO \ 10000) And (PVT_KIKIDATA(K).Syukei Mod 10 = KIKINO Mod 10) Then
                        miFlg = 1
                    Else
                    End If
                    If miFlg = 1 Then
                        m = m + 1
                        ' m is at least 1 on entering this branch, so each qualifier gets both
                        ' parentheses: base A followed by matches B and C gives A（B）（C）.
                        If m >= 2 Then
                            D = D & "（"
                        End If
                        D = D & RTrim(PVT_KIKIDATA(K).Meisyo) & "）"
                    End If
                End If
            End If
        Next K
        End If

        ' SDU display shortening: 20102 keeps the first five characters and 10101 drops the last
        ' two.
        If (KIKINO = 20102) And pblIsSDU Then
            D = Left(D, 5)
        ElseIf (KIKINO = 10101) And pblIsSDU Then
            D = Left(D, Len(D) - 2)
        End If

		GetKeitouKikimei = D

		Call gbLDebugTrace.ZZExit(cFUNC_NAME)

End Function

    '-----------------------------------------------------------------------
    'NAME:   ReadKikimeiTable()
    '
    'OVERVIEW:機種名称マスターファイルを読込む
    '
    'RETURNS: 0 = 正常終了 -1 = ファイル Open 失敗 -2 = エラー発生
    '
    Function ReadKikimeiTable() As Short
    Const cFUNCNAME As String = "ReadKikimeiTable"

    Dim DD As String
    Dim Rec As Short
    Dim IX As Short
    Dim R As String
    Dim W_RTN As Short

    W_RTN = 0
    On Error GoTo Err_Exit
	Call gbLDebugTrace.ZZEnt(cFUNCNAME)

    Rec = 0

    ' The master file is read from the system directory, not the working directory.
    DD = gblAce.GBL_SYSD & "KIKI.ACE"
    IX = FILOPEN.FileOpenMan(DD, "Input", 0)
    If IX < 0 Then
        W_RTN = -1
    Else
        Do Until EOF(IX)
            R = LineInput(IX)
            ' Records are stored from index 1; a 31st line exceeds the array bound and goes to
            ' Err_Exit.
            Rec = Rec + 1
            ' Fixed columns: 1-9 flag, 10-18 code, 20-59 padded name.
            PVT_KIKIDATA(Rec).flag = CInt(Mid(R, 1, 9))
            PVT_KIKIDATA(Rec).Syukei = Mid(R, 10, 9)
            PVT_KIKIDATA(Rec).Meisyo = Mid(R, 20, 40)
        Loop
        PVT_KIKIDATAMAX = Rec
    End If

    ' FileOpenMan returns a negative number on failure, so only an opened file is closed.
    If IX > 0 Then FileClose(IX)

    ReadKikimeiTable = W_RTN
		Call gbLDebugTrace.ZZExit(cFUNCNAME & " " & W_RTN)

Exit Function


Err_Exit:
    ' The error is re-raised to the caller with a file-specific message, so the caller gets an
    ' exception rather than the status.
    W_RTN = -2
    If IX > 0 Then FileClose(IX)
    Err.Description = FILOPEN.FileErrorMessage(Err.Number, "マスターファイル KIKI.ACE")
    Err.Raise(Err.Number, Err.Source, Err.Description)
End Function

    '-----------------------------------------------------------------------
    'NAME:   WriteKeitouInf(BNKUMI)                         経統情報出力
    '
    'OVERVIEW:経統情報を出力する（GEM_SOKUTEI_SUB）
    '
    'RETURNS: 0    = 正常終了
    '         -1   = ファイル Open 失敗
    '         -2   = エラー発生
    '
    '最終更新日  '99/02/18
    '補足説明    'KEI'に書き込む
    '-----------------------------------------------------------------------
    Function WriteKeitouInf(ByRef a_KEITOU As typAck.KeitouInformRec) As Short
    Const cFUNCNAME As String = "WriteKeitouInf"
    Dim W_FILE As String
    Dim LASTREC As Short
    Dim IX As Short
    Dim W_REC As Short
    Dim W_RTN As Short


    On Error GoTo Err_Exit


	Call gbLDebugTrace.ZZEnt(cFUNCNAME)

    ' The working file name is the working directory path with .KEI appended.
    W_FILE = gblAce.GBL_WorkingDirectory & ".KEI"
    ' The record length equals the structure size, so record numbers map to fixed offsets in the
    ' file.
    IX = FILOPEN.FileOpenMan(W_FILE, "RAND_W", Len(a_KEITOU))
    If IX < 0 Then
        W_RTN = -1
    Else

        '＊ 最終レコード
        LASTREC = LOF(IX) / Len(a_KEITOU)
        W_REC = a_KEITOU.RecNo

        If W_REC > LASTREC Then 'ファイルの最後を越えたら追加モード
        End If

	    '04-08-01 ＤＢＳ側と同期を取るために追加
	    If a_KEITOU.DiscrimNo < 0 Then
		    ' Derived identifier, for example RecNo 7 and Syukei 20105 give 7 + 2 * 1000 = 2007.
		    ' The caller's record is changed because it is passed ByRef.
		    a_KEITOU.DiscrimNo = CShort(a_KEITOU.RecNo + (((a_KEITOU.Syukei) \ 10000) * 1000))
	    End If

	    ' 2006.02.13 100Gㇶㇾ拡張
	    ' VariantBuffer を Word に変換
        a_KEITOU.setDataForFilePut()

        ' Written at position RecNo, replacing any record already there; a position past the end
        ' extends the file.
        FilePut(IX, a_KEITOU, W_REC)

        FileClose(IX)

        W_RTN = 0
    End If

    WriteKeitouInf = W_RTN
		Call gbLDebugTrace.ZZExit(cFUNCNAME & " " & W_RTN)

Exit Function


Err_Exit:
    W_RTN = -2
    If IX > 0 Then FileClose(IX)
    Err.Description = FILOPEN.FileErrorMessage(Err.Number, "作業用ファイル KEI")
    Err.Raise(Err.Number, Err.Source, Err.Description)
    FileClose()
End Function

    '-----------------------------------------------------------------------
    'NAME:  WriteKeitouTEMP
    '
    'OVERVIEW:経統情報を出力する（GEM_SOKUTEI_SUB）
    '
    'RETURNS: 0    = 正常終了
    '         -1   = ファイル Open 失敗
    '         -2   = エラー発生
    '
    '最終更新日  '99/02/18
    '補足説明    'KSL'に書き込む
    '-----------------------------------------------------------------------
    Function WriteKeitouTEMP() As Short
    Const cFUNCNAME As String = "WriteKeitouTEMP"
    Dim W_FILE As String
    Dim IX As Short
    Dim W_RTN As Short

    W_RTN = 0
    On Error GoTo Err_Exit


	Call gbLDebugTrace.ZZEnt(cFUNCNAME)

    ' .KSL holds a single record, always at position 1.
    W_FILE = gblAce.GBL_WorkingDirectory & ".KSL"
    IX = FILOPEN.FileOpenMan(W_FILE, "RAND_W", Len(gblAce.GBL_KEITOU))

    If IX < 0 Then
        W_RTN = -1
    Else
        ' 2006.02.13 100Gㇶㇾ拡張
        ' VariantBuffer を Word に変換
        gblAce.GBL_KEITOU.setDataForFilePut()

        ' The shared global record is written after being prepared the same way as in
        ' WriteKeitouInf.
        FilePut(IX, gblAce.GBL_KEITOU, 1)

        FileClose(IX)
    End If

    WriteKeitouTEMP = W_RTN
	Call gbLDebugTrace.ZZExit(cFUNCNAME & " " & W_RTN)

Exit Function


Err_Exit:
    W_RTN = -2
    If IX > 0 Then FileClose(IX)
    Err.Description = FILOPEN.FileErrorMessage(Err.Number, "作業用ファイル KSL")
    Err.Raise(Err.Number, Err.Source, Err.Description)
End Function

    '-----------------------------------------------------------------------
    'NAME: ReadKeitouTEMP()                             機器情報の読込み
    '
    'OVERVIEW:機器情報を読込む
    '
    'RETURNS: 0    = 正常終了
    '         -1   = ファイル Open 失敗
    '         -2   = エラー発生
    '
    '
    '最終更新日  '99/02/18
    '補足説明    'KSL'から読込む
    '-----------------------------------------------------------------------
    Function ReadKeitouTEMP() As Short
    Const cFUNCNAME As String = "ReadKeitouTEMP"
    Dim IX As Short
    Dim W_FILE As String
    Dim W_RTN As Short

    W_RTN = 0
    On Error GoTo Err_Exit
		Call gbLDebugTrace.ZZEnt(cFUNCNAME)

    W_FILE = gblAce.GBL_WorkingDirectory & ".KSL"
    ' When the file is absent, the else branch resets the global record instead and the status
    ' stays 0.
    If ExistFile_.ExistFile(W_FILE, 32) Then
		W_FILE = gblAce.GBL_WorkingDirectory & ".KSL"
        IX = FILOPEN.FileOpenMan(W_FILE, "RAND_RW", Len(gblAce.GBL_KEITOU))
        If IX < 0 Then
            W_RTN = -1
        Else

            '画面クリア
            gblAce.GBL_KEITOU.Kigou = ""
            gblAce.GBL_KEITOU.Meisyou = ""

            ' Record 1 is read straight into the shared global record.
            FileGet(IX, gblAce.GBL_KEITOU, 1)

            ' Only the first null character in Kigou is replaced with a space.
            If InStr(gblAce.GBL_KEITOU.Kigou, vbNullChar) > 0 Then
                'UPGRADE_NOTE: 文字列 gblAce.GBL_KEITOU.Kigou の一部が更新されました。これを行う方法をクリックしてください。 "'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
                Mid(gblAce.GBL_KEITOU.Kigou, InStr(gblAce.GBL_KEITOU.Kigou, vbNullChar), 1) = " "
            End If

		    FileClose(IX)
            ' Resetting IX keeps the close after the If from running a second time.
            IX = 0
        End If

	Else
		' Every field listed here is reset so that callers see an empty record.
		gblAce.GBL_KEITOU.DiscrimNo = 0
		'UPGRADE_WARNING: オブジェクト GBL_KEITOU.Kigou に可変長文字列を固定長文字列として代入しました
		gblAce.GBL_KEITOU.Kigou = ""
		'UPGRADE_WARNING: オブジェクト GBL_KEITOU.Meisyou に可変長文字列を固定長文字列として代入しました
		gblAce.GBL_KEITOU.Meisyou = ""
		gblAce.GBL_KEITOU.Syukei = 0
		gblAce.GBL_KEITOU.Compact = 0
		gblAce.GBL_KEITOU.EG = 0
        gblAce.GBL_KEITOU.RecNo = 0
        gblAce.GBL_KEITOU.PrintFG = 0
        gblAce.GBL_KEITOU.RoomNum = 0
        gblAce.GBL_KEITOU.ParentNo = 0
	End If

	If IX > 0 Then
		FileClose(IX)

	End If

    ReadKeitouTEMP = W_RTN
	Call gbLDebugTrace.ZZExit(cFUNCNAME & " " & W_RTN)

Exit Function


Err_Exit:
    W_RTN = -2
    If IX > 0 Then FileClose(IX)
    Err.Description = FILOPEN.FileErrorMessage(Err.Number, "作業用ファイル KSL")
    Err.Raise(Err.Number, Err.Source, Err.Description)
End Function

    '-----------------------------------------------------------------------
    'NAME: giKeitouEmptyRecNo()                             機器データの最終レコード#+1 'KEITOU.KEI'
    '
    'OVERVIEW: KEITOU.KEIの通し#を取得する
    '
    'RETURNS: レコード# 1起点  -1:機器がいっぱい   'スマートアットキャリーオーバー対応 2013/02/12 %%%ooo
    '
    '最終更新日  '01/04/09
    '補足説明    'KEI'から読込む
    '-----------------------------------------------------------------------
    Function giKeitouEmptyRecNo() As Integer
    ' The result is the 1-based record number for the next equipment entry: a freed slot is reused
    ' first, otherwise the position after the last record. The result is -1 when the file cannot
    ' be opened or the number would exceed 150.
    Const cFUNCNAME As String = "giKeitouEmptyRecNo"

    Dim W_LAST, IX As Short
    Dim R As Integer
    Dim RecCnt As Integer
    Dim W_STS As Short

    Dim WKeitou As typAck.KeitouInformRec
    Dim W_FILE As String
	' If opening the file fails, this -1 is what gets returned.
	RecCnt = -1
    On Error GoTo Err_Exit
	Call gbLDebugTrace.ZZEnt(cFUNCNAME)


    W_FILE = gblAce.GBL_WorkingDirectory & ".KEI"
    If ExistFile_.ExistFile(W_FILE, 32) Then
        W_FILE = gblAce.GBL_WorkingDirectory & ".KEI"
        IX = FILOPEN.FileOpenMan(W_FILE, "RAND_R", Len(WKeitou))
        If IX < 0 Then
            W_STS = -1 : GoTo Exit_Function
        End If
    Else
        ' With no .KEI file yet, the first entry goes to record 1.
        RecCnt = 1
        GoTo Exit_Function
    End If

    '＊ 最終レコード
    W_LAST = LOF(IX) / Len(WKeitou)
    ' W_LAST is the file length divided by the record length, for example 1000 bytes at 200 per
    ' record give 5. If record 3 has a negative DiscrimNo the result is 3; if none do it is 6.
    For R = 1 To W_LAST
        FileGet(IX, WKeitou, R)
        If WKeitou.DiscrimNo < 0 Then
			RecCnt = R
            Exit For
        End If
    Next
    If RecCnt < 0 Then
        RecCnt = W_LAST + 1
    End If


	' Above 150 the file counts as full and -1 is returned.
	If RecCnt > 150 Then
		RecCnt = -1
	End If
    W_STS = 0

Exit_Function:
	If IX > 0 Then
		FileClose(IX)
	End If

    giKeitouEmptyRecNo = RecCnt

	Call gbLDebugTrace.ZZExit("gblKeitouMax " & W_STS)

Exit Function


Err_Exit:
    W_STS = -2
    If IX > 0 Then FileClose(IX)
    Err.Description = FILOPEN.FileErrorMessage(Err.Number, "作業用ファイル KEI")
    Err.Raise(Err.Number, Err.Source, Err.Description)

    FileClose()
End Function


    '-----------------------------------------------------------------------
    'NAME:   gblCheckDupKEITOU（元 CheckDupKEITOU）                作業用機器情報の機器記号チェック
    '
    'OVERVIEW:
    '
    'RETURNS: 0=作業用ファイルに、指定された機器記号が存在しない。
    '         1=作業用ファイルに、指定された機器記号がある。
    '        -1=エラー。
    '
    '最終更新日  '97/06/12
    '補足説明
    '-****** 06/11 修正：Add：機器記号の重複チェックに、'KEI'ファイルも検索シテいる。
    '-****** 06/12 修正：Fix：Ussrの指定がないとランタイムエラー？
    '-****** 06/12 修正：Add：選択された機器は、チェックに入れない。
    '-----------------------------------------------------------------------
    Public Function gblCheckDupKEITOU(ByVal pcKigou As String, ByVal plRecNo As Short) As Integer
    ' The result is 1 when another live .KEI record already uses the symbol, 0 when none does or
    ' the file is absent, and -1 when the open fails.
    Const cFUNCNAME As String = "gblCheckDupKEITOU"
    Dim W_LAST, IX As Short
    Dim R As Integer
    Dim W_RTN As Integer
    Dim W_STS As Short

    Dim WKeitou As typAck.KeitouInformRec
    Dim W_FILE As String

    W_RTN = 0
    ' This value is overwritten from W_RTN at Exit_Function, so -1 comes only from the open
    ' failure path.
    gblCheckDupKEITOU = -1

    On Error GoTo Err_Exit
    Call gbLDebugTrace.ZZEnt(cFUNCNAME)

    W_FILE = gblAce.GBL_WorkingDirectory & ".KEI"

    If ExistFile_.ExistFile(W_FILE, 32) Then
        W_FILE = gblAce.GBL_WorkingDirectory & ".KEI"

        IX = FILOPEN.FileOpenMan(W_FILE, "RAND_R", Len(WKeitou))
        If IX < 0 Then
            W_STS = -1 : W_RTN = -1 : GoTo Exit_Function
        End If
    Else
        '作業用ファイルがなければ、重複チェックは不要。
        GoTo Exit_Function
    End If

    '＊ 最終レコード
    W_LAST = LOF(IX) / Len(WKeitou)
    For R = 1 To W_LAST
        FileGet(IX, WKeitou, R)
        ' The record being edited (plRecNo) and freed slots are left out of the comparison.
        If WKeitou.RecNo <> plRecNo And _
            WKeitou.DiscrimNo >= 0 Then

            ' Only the trailing padding of the fixed-length field is trimmed; pcKigou is compared
            ' as passed.
            If RTrim(WKeitou.Kigou) = pcKigou Then
                W_RTN = 1
                Exit For
            End If
        End If
    Next
    W_STS = 0

Exit_Function:
    If IX > 0 Then
        FileClose(IX)
    End If
    gblCheckDupKEITOU = W_RTN
    Call gbLDebugTrace.ZZExit("gblKeitouMax " & W_STS)
    Exit Function

Err_Exit:
    W_STS = -2
    If IX > 0 Then FileClose(IX)
    Err.Description = FILOPEN.FileErrorMessage(Err.Number, "作業用ファイル KEI")
    Err.Raise(Err.Number, Err.Source, Err.Description)

    FileClose()
End Function


    '-----------------------------------------------------------------------
    'NAME:   gListRemoveAt（元  lstRemoveAtIndex）                    Listのアイテム削除
    '
    'OVERVIEW:ListBoxのアイテムを"No"から削除
    '
    'RETURNS:
    '
    '最終更新日  '01/04/06
    '補足説明    ListBoxの削除
    '-----------------------------------------------------------------------
    Public Sub gListRemoveAt(ByRef pstMKeitouSort As System.Windows.Forms.ListBox, ByVal piRecNo As Short)
        ' Removes the list item whose displayed number equals piRecNo, matching by item text
        ' rather than by index.
        Dim i As Short
        Dim liGetRecNo As Short
        Dim lcGetRecString As String
        Dim lcRecString As String

        Const NO_LENGTH As Short = 3        'ＮＯの表示桁数
        Const cFUNCNAME As String = "gListRemoveAt"

        liGetRecNo = 0

        Call gbLDebugTrace.ZZEnt(cFUNCNAME)

        'NOより３桁確認する。
        For i = 1 To pstMKeitouSort.Items.Count
            ' The number is read as three characters after the item's first line feed. With no
            ' line feed InStr gives 0 and the first three characters are used, and a non-numeric
            ' slice raises an error to the caller.
            lcGetRecString = pstMKeitouSort.Items.Item(i - 1).ToString

            ' ＮＯから前の\nの位置を求め、Noは次の位置から最大３桁
            lcRecString = Mid(lcGetRecString, InStr(lcGetRecString, vbLf) + 1, NO_LENGTH)

            ' 数値に変換して比較
            liGetRecNo = CShort(lcRecString)

            ' 等しい場合は、該当のNoを消す
            If liGetRecNo = piRecNo Then
                pstMKeitouSort.Items.RemoveAt(i - 1)
                ' Stopping after the first removal also matters because later items shift down
                ' while the loop bound stays fixed.
                Exit For
            End If
        Next i

        Call gbLDebugTrace.ZZExit(cFUNCNAME)
    End Sub
    '----------------------------------------------------------------------------
    ' 機器記号のリストを作成
    ' 　機器情報ファイルのレコードの詰めはしないで、リスト作成時はトップレコードのみ設定する
    '
    ' 戻り値：1:OK -1:Open失敗 -2:Error
    '----------------------------------------------------------------------------
    Public Function mtGetKeitouList(ByRef ptKeitouInf() As typAck.KeitouInformRec, ByRef piNum As Short) As Short
        ' Every .KEI record, including freed slots, is copied into ptKeitouInf at the same index
        ' as its file position. piNum receives the record count and index 0 is left untouched.
        Const cFUNCNAME As String = "mtGetKeitouList"
        Dim WKeitou As typAck.KeitouInformRec
        Dim W_FILE As String
        Dim W_LAST As Short
        Dim IX As Short
        Dim R As Short
        Dim W_RTN As Short

        W_RTN = 1
        On Error GoTo Err_Exit
        Call gbLDebugTrace.ZZEnt(cFUNCNAME)

        ' Cleared first so that a failed open reports zero records.
        piNum = 0

        W_FILE = gblAce.GBL_WorkingDirectory & ".KEI"
        IX = FILOPEN.FileOpenMan(W_FILE, "RAND_RW", Len(WKeitou))
        If IX < 0 Then
            W_RTN = -1
        Else
            '＊ 最終レコード
            W_LAST = LOF(IX) / Len(WKeitou)
            For R = 1 To W_LAST
                ' The caller's array must already reach index W_LAST.
                FileGet(IX, ptKeitouInf(R), R)
                ' Each loaded record passes through setDataForFilePut right after it is read.
                ptKeitouInf(R).setDataForFilePut()
            Next R
            piNum = W_LAST
        End If

        If IX > 0 Then
            FileClose(IX)
        End If

        mtGetKeitouList = W_RTN
        Call gbLDebugTrace.ZZExit(cFUNCNAME)

        Exit Function

Err_Exit:
        If IX > 0 Then
            FileClose(IX)
        End If
        ' The -2 is stored, but the re-raised error means the caller receives an exception
        ' instead.
        W_RTN = -2
        mtGetKeitouList = W_RTN
        Err.Description = FILOPEN.FileErrorMessage(Err.Number, "作業用ファイル KEI")
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function

End Module
