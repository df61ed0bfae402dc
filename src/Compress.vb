Option Strict Off
Option Explicit On
Module Compress
    ''' <summary>
    ''' Block size for every chunked copy and for the run-length encoder's output blocks. Packing
    ''' and unpacking must use the same value, because extendSub expects full blocks of exactly this
    ''' many bytes on disk.
    ''' </summary>
    Private Const BUFF_SIZE As Short = 2048
    ''' <summary>
    ''' One index entry in COMP.TM0: a 12-character fixed name, then the 1-based byte position where
    ''' the file's data starts, then its byte length. FilePut and FileGet write and read it as one
    ''' unit.
    ''' </summary>
    Private Structure CompFile_control
        <VBFixedString(12)> Dim fname As String '//12
        Dim startpos As Integer
        Dim fileleng As Integer
        ''' <summary>
        ''' CompressDataFile calls this before each FilePut of an entry, both when it writes the
        ''' placeholders and when it rewrites the final entries.
        ''' </summary>
        Public Sub setDataForFilePut()
            Call AppUtilForDotNet.setDataWithSpace(fname, 12)
        End Sub
    End Structure

    ''' <summary>
    ''' Resolves both paths and accepts the name only if the result lies strictly below the folder,
    ''' compared case-insensitively. For folder C:\d, "a.dat" gives C:\d\a.dat and passes, while
    ''' "..\a.dat" gives C:\a.dat and fails, as does an empty name. Both extract paths call this
    ''' before any file is written.
    ''' </summary>
    Private Function isInsideFolder(ByVal folder As String, ByVal name As String) As Boolean
        If name = "" Then
            Return False
        End If
        ' The trailing separator keeps a path such as C:\data2\x from matching a base of C:\data.
        Dim baseDir As String = System.IO.Path.GetFullPath(folder & "\")
        Dim target As String = System.IO.Path.GetFullPath(folder & "\" & name)
        Return target.Length > baseDir.Length AndAlso target.StartsWith(baseDir, StringComparison.OrdinalIgnoreCase)
    End Function

    ''//*****************************************************
    ''//複数回current Fileの場所を読みから書きへと移動する可能性あり
    ''//**********************************************
    Private Sub resolve(ByRef CompFln As String, ByRef TempFln As String, ByRef CompFile_cntl As CompFile_control)

        ''ReadBufferに読み込み
        Dim Rdata() As Byte
        Dim compFileNo As Short
        Dim tempFileNo As Short
        Dim Reccnt As Integer
        Dim i As Integer
        Dim kosuu As Integer

        ''//common buffer
        ReDim Rdata(BUFF_SIZE - 1)

        ''//file control info in CompFile_control
        Dim startpos As Integer
        ' Copies fileleng bytes, starting at 1-based position startpos of the packed file CompFln,
        ' into a fresh file TempFln, 2048 bytes at a time. ExtendDataFile calls it once per index
        ' entry read from COMP.TM0.
        startpos = CompFile_cntl.startpos
        Dim fileleng As Integer

        fileleng = CompFile_cntl.fileleng

        ''//一時保管ファイル""
        If Dir(TempFln) <> "" Then
            ' The target is deleted first because writing into an existing file in Binary mode
            ' does not shorten it, so an older, longer file would keep its trailing bytes.
            Kill(TempFln)
        End If

        ''//読み書き用のファイルをオープン
        Try
        ' FreeFile returns the lowest unused number, so each call must come after the previous
        ' FileOpen, or both handles would get the same number.
        compFileNo = FreeFile()
        FileOpen(compFileNo, CompFln, OpenMode.Binary)
        tempFileNo = FreeFile()
        FileOpen(tempFileNo, TempFln, OpenMode.Binary)

        ''//圧縮されているファイルの該当data位置へ移動
        Seek(compFileNo, startpos)

        ''//total reccnt of data of each file
        Reccnt = Int(fileleng / BUFF_SIZE + 0.99999)

        ' Reccnt is the block count rounded up by adding 0.99999. 5000 bytes gives Int(2.44 +
        ' 0.99999) = 3 blocks, 4096 gives 2, and 0 gives 0, so the loop is skipped and an empty
        ' file is left.
        For i = 1 To Reccnt Step 1

            ''//sizeof each data
            kosuu = BUFF_SIZE
            ''//最後のdata
            If i * BUFF_SIZE > fileleng Then
                ' The last block holds only the remainder: with 5000 bytes, block 3 gets 5000 -
                ' 4096 = 904 bytes.
                kosuu = fileleng - (i - 1) * BUFF_SIZE
            End If
            ' Resizing the buffer makes FileGet read exactly kosuu bytes, so the read stops at the
            ' end of this entry and does not run into the next entry's data.
            ReDim Rdata(kosuu - 1)
            ''//読み込み
            FileGet(compFileNo, Rdata)
            ''//書き
            If kosuu = BUFF_SIZE Then
                FilePut(tempFileNo, Rdata)
            Else
                ' The partial last block is written one byte at a time, which adds exactly kosuu
                ' bytes to the output.
                Dim k As Integer
                For k = 1 To kosuu Step 1
                    FilePut(tempFileNo, Rdata(k - 1))
                Next
            End If
        Next i

        Finally
            ''//close
            FileClose()
        End Try

    End Sub
    ''' <summary>
    ''' Appends all bytes of TempFln to the end of CompFln and records in CompFile_cntl where they
    ''' start (1-based) and how many there are. CompressDataFile calls it once per data file after
    ''' the index has been written, so positions count from the very start of COMP.TM0 and resolve
    ''' can seek to them directly.
    ''' </summary>
    Private Sub combine(ByRef CompFln As String, ByRef TempFln As String, ByRef CompFile_cntl As CompFile_control)

        Dim Wdata() As Byte

        Dim startpos As Integer
        Dim fileleng As Integer
        Dim temp_file_size As Integer  ''//一時ファイルの長さ
        '
        Dim comp_file_size As Integer  ''//一時書くファイルの長さ
        Dim compFileNo As Short
        Dim tempFileNo As Short
        Dim comp_file_recCount As Integer
        Dim reccnt As Integer
        Dim i As Integer
        Dim kosuu As Integer
        Dim j As Integer

        ''//Data buffer
        ReDim Wdata(BUFF_SIZE - 1)

        ''//一時ファイルの長さ
        temp_file_size = FileLen(TempFln)
        ''//一時書くファイルの長さを取得
        If Dir(CompFln) = "" Then
            ''//圧縮ファイルがない場合
            comp_file_size = 1
        Else
            ' Binary positions start at 1, so the first free byte after an n-byte file is n+1.
            ' With a 4-byte count and two 20-byte entries already written, the first appended file
            ' starts at 45.
            comp_file_size = FileLen(CompFln) + 1
        End If

        ''//Put file開始位置をセット
        startpos = comp_file_size
        fileleng = temp_file_size

        ''//Put/Get用ファイルを開く
        Try
        compFileNo = FreeFile()
        FileOpen(compFileNo, CompFln, OpenMode.Binary)
        tempFileNo = FreeFile()
        FileOpen(tempFileNo, TempFln, OpenMode.Binary)

        ''//圧縮するファイルの該当datatの位置へ移動
        Seek(compFileNo, comp_file_size)

        ''//読み込むのdata量
        comp_file_recCount = temp_file_size
        ''//書くのdata量
        reccnt = Int(temp_file_size / BUFF_SIZE + 0.99999)

        ' comp_file_recCount holds the bytes of TempFln not yet read. Once it drops below one
        ' block, the buffer shrinks to that remainder: 3000 bytes are read as 2048 and then 952.
        For i = 1 To reccnt Step 1

            If comp_file_recCount < BUFF_SIZE Then
                ReDim Wdata(comp_file_recCount - 1)
            End If

            ''//読み出し
            FileGet(tempFileNo, Wdata)
            ''//書き込み
            kosuu = BUFF_SIZE
            ''//最後のdata
            If i * BUFF_SIZE > temp_file_size Then
                kosuu = temp_file_size - (i - 1) * BUFF_SIZE
            End If
            ''//書き
            If kosuu = BUFF_SIZE Then
                FilePut(compFileNo, Wdata)
            Else
                For j = 1 To kosuu Step 1
                    FilePut(compFileNo, Wdata(j - 1))
                Next
            End If
            comp_file_recCount = comp_file_recCount - BUFF_SIZE
        Next
        ' Lets the window handle pending messages, such as repainting the progress meter, once per
        ' appended file.
        System.Windows.Forms.Application.DoEvents()

        Finally
            ''//close
            FileClose()
        End Try

        ''//圧縮ファイル内のstartposとfileleng
        CompFile_cntl.startpos = startpos
        ' CompFile_cntl is ByRef, so these values land in the caller's entry, ready for the index
        ' rewrite.
        CompFile_cntl.fileleng = fileleng

    End Sub
    ''' <summary>
    ''' Packs the folder's plain data files into COMP.TMP. That file holds the global SOLDEVO_Bukken
    ''' record, followed by one run-length-encoded copy of COMP.TM0. COMP.TM0 holds a file count, a
    ''' name/position/length index and the concatenated file bytes. ExtendDataFile reverses these
    ''' steps. The meter covers three passes of j steps each out of j*3+1, then is set to 100.
    ''' </summary>
    Public Sub CompressDataFile(ByRef path As String)

        Dim flist(100000) As String
        Dim filecnt As Integer

        Dim j As Integer
        Dim descfln As String
        Dim bukken As Typ_Bukken.SOLDEVO_BukkenKanriManage
        Dim Descno As Short
        Dim i As Short
        Dim fln As String
        Dim ctl(100000) As CompFile_control
        Dim attrib As Short
        Dim procpos As Short

        ''//圧縮先ファイルのsize=0でおく
        descfln = path & "\" & "COMP.TM0"
        ' Both work files are removed first because combine and compSub append to whatever already
        ' exists.
        If Dir(descfln) <> "" Then
            Kill(descfln)
        End If
        If Dir(path & "\" & "COMP.TMP") <> "" Then
            Kill(path & "\" & "COMP.TMP")
        End If

        ''//該当files名を取得
        flist(0) = ""
        filecnt = 0
        ''//すべてのdata fileをファイル名指定でサーチ
        fln = Dir(path & "\" & "*.*")
        Do Until fln = ""
            ' The attributes are masked to these flags. Only files with none of them (Normal is 0)
            ' or with Archive alone are taken, so read-only, hidden, system and directory entries
            ' are skipped.
            attrib = GetAttr(path & "\" & fln) And (FileAttribute.ReadOnly Or FileAttribute.Hidden Or FileAttribute.System Or FileAttribute.Volume Or FileAttribute.Directory Or FileAttribute.Archive)
            If attrib = FileAttribute.Normal Or attrib = FileAttribute.Archive Then
                ''//save files with extention没有 ".ipc"
                If UCase(Right(fln, 4)) <> ".IPC" Then
                    filecnt = filecnt + 1
                    flist(filecnt) = fln
                Else
                    flist(0) = fln
                End If
            End If
            ' Dir() with no argument continues the listing started before the loop, so any Dir
            ' call with a pattern inside this loop would restart the listing.
            fln = Dir()
        Loop

        ''//write files list to descfln
        j = filecnt
        bukken = Gbl_SOLDEVO_Bukken
        Descno = FreeFile()
        FileOpen(Descno, path & "\" & "COMP.TMP", OpenMode.Binary)
        Call bukken.setDataForFilePut()
        ' The header record stands alone at the start of COMP.TMP. compSub appends after it, and
        ' extendSub skips exactly Len(Gbl_SOLDEVO_Bukken) bytes to reach the packed data.
        FilePut(Descno, CType(bukken, ValueType))
        FileClose()
        Descno = FreeFile()
        FileOpen(Descno, descfln, OpenMode.Binary)
        ' The 4-byte count comes first, so the entries start at byte 5, which is where the rewrite
        ' pass seeks.
        FilePut(Descno, j)
        For i = 1 To j Step 1
            ctl(i).fname = flist(i)
            ' Zero placeholders reserve room for the index. The real positions are known only
            ' after combine has appended each file.
            ctl(i).startpos = 0
            ctl(i).fileleng = 0
            Call ctl(i).setDataForFilePut()
            FilePut(Descno, CType(ctl(i), ValueType))
            ''//progress 表示
            procpos = Int(i / (j * 3 + 1) * 100)
            Call setFormMeter(procpos)
        Next i
        FileClose(Descno)

        For i = 1 To j Step 1
            ' The index must already be written, since combine takes startpos from the current
            ' length of COMP.TM0.
            Call combine(descfln, path & "\" & flist(i), ctl(i))
            procpos = Int((j + i) / (j * 3 + 1) * 100)
            Call setFormMeter(procpos)
        Next i

        FileOpen(Descno, path & "\" & "COMP.TM0", OpenMode.Binary)
        ' Position 5 skips the count, so the rewritten entries overlay the placeholders in the
        ' same order.
        Seek(Descno, 5)
        For i = 1 To j Step 1
            Call ctl(i).setDataForFilePut()
            FilePut(Descno, CType(ctl(i), ValueType))
            procpos = Int((j * 2 + i) / (j * 3 + 1) * 100)
            Call setFormMeter(procpos)
        Next i
        FileClose()

        ' Compresses COMP.TM0 onto the end of COMP.TMP under the 12-character name "COMP.TM0".
        Call compSub(path & "\" & "COMP.TMP", path, "COMP.TM0")

        ' 削除
        If Dir(path & "\" & "COMP.TM0") <> "" Then
            ' Only COMP.TMP remains as the packed result; the data files themselves are not
            ' removed here.
            Kill(path & "\" & "COMP.TM0")
        End If

        Dim procPost As Short
        procPost = 100
        Call setFormMeter(procPost)

    End Sub
    ''' <summary>
    ''' Run-length encodes dpath\fln and appends it to TempFln. The layout is a 4-byte original
    ''' size, a 12-character padded name, then blocks each preceded by a 2-byte length, ending with
    ''' a 2-byte zero; a zero-size file gets only the size and name. A run of n equal bytes is
    ''' written as the byte once and, when n &gt; 1, the byte again followed by a repeat count of at
    ''' most 255 per pair. For example, A A A A B becomes A A 3 B.
    ''' </summary>
    Private Sub compSub(ByRef TempFln As String, ByRef dpath As String, ByRef fln As String)

        Dim c1 As Byte
        Dim c2 As Short
        Dim c3 As Integer
        Dim Wdata(BUFF_SIZE - 1) As Byte
        Dim OBuf(BUFF_SIZE - 1) As Byte
        Dim outfileLen As Short
        Dim DataSize As Integer   ''//original file size
        Dim fileleng As Integer   ''//change file size
        Dim rcc As Integer        ''//write file size
        Dim kosuu As Integer      ''//last record size
        Dim restSize As Integer
        Dim i As Integer
        Dim k As Integer
        Dim clump As Integer
        Dim fln2 As String
        Dim fileno As Integer
        Dim j As Integer

        ''//DataFileの長さ
        DataSize = FileLen(dpath & "\" & fln)
        If Dir(TempFln) = "" Then
            ''//書くファイルの長さ
            fileleng = 1
        Else
            ' The new entry goes right after the existing content, at 1-based position size + 1.
            fileleng = FileLen(TempFln) + 1
        End If
        ''//書くファイル開く
        fileno = FreeFile
        FileOpen(fileno, TempFln, OpenMode.Binary)
        Seek(fileno, fileleng)
        ''//一時書くファイルにDataSize書き
        FilePut(fileno, DataSize)

        ''//files名をセット
        fln2 = Left(fln & "        ", 12)
        ''//files名書き
        FilePut(fileno, fln2, -1, True)

        If DataSize = 0 Then
            ''//ただのfiles名+DataSize (12 + 4)
        Else
            ''//圧縮するファイルサイズ(DataSize)をセット
            Dim DFile As Integer
            DFile = FreeFile()
            FileOpen(DFile, dpath & "\" & fln, OpenMode.Binary)

            ''//一時書く用Fileのサイズ
            outfileLen = 0
            ''//Dataの最初のbytes
            c2 = -1
            ''//一時書く用Fileの他の位置のbytes
            c3 = 0
            ''//data数
            rcc = Int(DataSize / BUFF_SIZE + 0.99999)
            restSize = DataSize

            ''//オリジナルfileの位置を移動しながら読む
            For j = 1 To rcc Step 1

                ''//最後のdataの大きさ
                If restSize < BUFF_SIZE Then
                    ' The final read shrinks the buffer to the bytes that are left, so FileGet
                    ' does not read past the end of the source file.
                    ReDim Wdata(restSize - 1)
                End If
                ''//残るDataSize
                restSize = restSize - BUFF_SIZE

                ''//読み込んで
                FileGet(DFile, Wdata)

                ''//最後のdaata
                kosuu = BUFF_SIZE
                If j * BUFF_SIZE > DataSize Then
                    kosuu = DataSize - (j - 1) * BUFF_SIZE
                End If

                'data挿入
                For i = 1 To kosuu Step 1
                    c1 = Wdata(i - 1)
                    ' A different byte closes the run held in c2 and c3, which is emitted before
                    ' c1 starts a new run.
                    If c2 <> c1 Then
                        If c2 <> -1 Then
                            outfileLen = outfileLen + 1
                            OBuf(outfileLen - 1) = c2
                            ' Output is flushed once it reaches 2047 bytes or more, as the 2-byte
                            ' length followed by the whole 2048-byte OBuf array. Checking after
                            ' each single byte and after each pair keeps the buffer within 2048
                            ' and never separates a byte from its count.
                            If outfileLen >= BUFF_SIZE - 1 Then
                                FilePut(fileno, outfileLen)
                                FilePut(fileno, OBuf)
                                outfileLen = 0
                            End If
                            If c3 > 0 Then
                                ' The count is stored in one byte, so long runs are split into
                                ' pairs of at most 255. For example, c3 = 299 gives the pairs (c2,
                                ' 255) and (c2, 44).
                                If c3 > 255 Then
                                    clump = 255
                                    Do
                                        outfileLen = outfileLen + 1
                                        OBuf(outfileLen - 1) = c2
                                        outfileLen = outfileLen + 1
                                        OBuf(outfileLen - 1) = clump
                                        If outfileLen >= BUFF_SIZE - 1 Then
                                            FilePut(fileno, outfileLen)
                                            FilePut(fileno, OBuf)
                                            outfileLen = 0
                                        End If
                                        c3 = c3 - clump
                                        If c3 = 0 Then
                                            Exit Do
                                        End If
                                        If c3 < 255 Then
                                            clump = c3
                                        End If
                                    Loop
                                Else
                                    outfileLen = outfileLen + 1
                                    OBuf(outfileLen - 1) = c2
                                    outfileLen = outfileLen + 1
                                    OBuf(outfileLen - 1) = c3
                                    If outfileLen >= BUFF_SIZE - 1 Then
                                        FilePut(fileno, outfileLen)
                                        FilePut(fileno, OBuf)
                                        outfileLen = 0
                                    End If
                                End If
                            End If
                        End If
                        c2 = c1
                        c3 = 0
                    Else
                        c3 = c3 + 1
                    End If
                Next i

                ''//progress表示
                System.Windows.Forms.Application.DoEvents()
            Next j

            '''//END OF INPUT//'
            If c2 <> -1 Then
                ''//print last bufferload of run Next
                outfileLen = outfileLen + 1
                ' After the loop the final run is still pending in c2 and c3, and it is emitted
                ' here exactly as inside the loop.
                OBuf(outfileLen - 1) = c2
                If outfileLen >= BUFF_SIZE - 1 Then
                    FilePut(fileno, outfileLen)
                    FilePut(fileno, OBuf)
                    outfileLen = 0
                End If
                If c3 > 0 Then
                    If c3 > 255 Then
                        clump = 255
                        Do
                            outfileLen = outfileLen + 1
                            OBuf(outfileLen - 1) = c2
                            outfileLen = outfileLen + 1
                            OBuf(outfileLen - 1) = clump
                            If outfileLen >= BUFF_SIZE - 1 Then
                                FilePut(fileno, outfileLen)
                                FilePut(fileno, OBuf)
                                outfileLen = 0
                            End If
                            c3 = c3 - clump
                            If c3 = 0 Then
                                Exit Do
                            End If
                            If c3 < 255 Then
                                clump = c3
                            End If
                        Loop
                    Else
                        outfileLen = outfileLen + 1
                        OBuf(outfileLen - 1) = c2
                        outfileLen = outfileLen + 1
                        OBuf(outfileLen - 1) = c3
                        If outfileLen >= BUFF_SIZE - 1 Then
                            FilePut(fileno, outfileLen)
                            FilePut(fileno, OBuf)
                            outfileLen = 0
                        End If
                    End If
                End If
            End If

            ' The last partial block is written byte by byte, so only outfileLen bytes follow its
            ' length. Full flushes instead write the whole array, and extendSub relies on this
            ' difference when it shrinks its read buffer.
            If outfileLen > 0 Then
                ''//write out final bufferload and EOF
                FilePut(fileno, outfileLen)
                For k = 1 To outfileLen Step 1
                    FilePut(fileno, OBuf(k - 1))
                Next
            End If
            outfileLen = 0
            ' A zero length marks the end of the block list.
            FilePut(fileno, outfileLen)

        End If

        ' FileClose with no argument closes every open file number, the source file included.
        FileClose()

    End Sub
    ''' <summary>
    ''' Reads the single entry that compSub appended after the header record, checks its name, and
    ''' run-length decodes it into tpath. The stored name is returned through fln. outfileLen counts
    ''' the bytes of TempFln not yet consumed, so the loop knows where the blocks end.
    ''' </summary>
    Private Sub extendSub(ByRef TempFln As String, ByRef fln As String, ByRef tpath As String)

        Dim c1 As Byte
        Dim c2 As Short
        Dim c1a As Short
        Dim Rdata(BUFF_SIZE - 1) As Byte
        Dim OBuf(BUFF_SIZE - 1) As Byte
        Dim tempfilesize As Integer
        Dim outfileLen As Integer
        Dim fileleng As Short
        Dim j As Short
        Dim rcc As Short
        Dim curfileno As Integer
        Dim iix As Integer

        tempfilesize = FileLen(TempFln)

        '//file頭を読み飛ばす
        Dim filenamestartpos As Integer
        ' Positions are 1-based, so the entry begins one byte after the header record.
        filenamestartpos = Len(Gbl_SOLDEVO_Bukken) + 1
        curfileno = FreeFile()

        ''//file'COMP.TMP'を開く
        FileOpen(curfileno, TempFln, OpenMode.Binary)
        Seek(curfileno, filenamestartpos)

        '//fileの長さを取得(12文字 & 4桁)
        Dim data_size As Integer
        Dim read_buffi As Short
        Dim fln2 As String

        ' Starts as the byte count from the entry start to the end of the file and is reduced as
        ' each field is consumed.
        outfileLen = tempfilesize - filenamestartpos + 1
        FileGet(curfileno, data_size)
        outfileLen = outfileLen - 4

        '//filesを読み込んで一時的ファイルに書き込む
        fln2 = "            "
        ' The buffer is pre-sized to 12 spaces so the read matches the 12-character name field.
        FileGet(curfileno, fln2, -1, False)
        outfileLen = outfileLen - 12
        fln = Trim(fln2)
        ' A name that would resolve outside tpath stops extraction before any output file is
        ' created.
        If Not isInsideFolder(tpath, fln) Then
            FileClose(curfileno)
            Throw New System.IO.InvalidDataException(fln)
        End If

        '//解凍後のfileを作成
        If Dir(tpath & "\" & fln) <> "" Then
            Kill(tpath & "\" & fln)
        End If
        iix = FreeFile()
        FileOpen(iix, tpath & "\" & fln, OpenMode.Binary)
        If data_size = 0 Then  '' ゼロbytes ならば終わり
        Else
            ' The decoder mirrors the encoder. A byte that differs from the last output byte is
            ' written as is; a byte equal to it is followed by a count of extra copies, so A A 3 B
            ' yields A A A A B. c2 is kept across blocks because a run can span a flush.
            c2 = -1 ''//bad byte
            c1a = 0
            fileleng = 0
            Do
                FileGet(curfileno, read_buffi)
                outfileLen = outfileLen - 2
                If read_buffi = 0 Then
                    Exit Do
                End If
                ' When less than a full block remains, this is the final byte-by-byte block, so
                ' the buffer is cut to its stored length. For example, a final 300-byte block plus
                ' the 2-byte terminator leaves 302 - 2 = 300, so Rdata becomes 300 bytes. After
                ' 2048 is subtracted the counter is negative, and the loop ends without reading
                ' the terminator.
                If outfileLen < BUFF_SIZE Then
                    ReDim Rdata(read_buffi - 1)
                End If

                FileGet(curfileno, Rdata)
                ' Full blocks always take 2048 bytes on disk even when their stored length is
                ' 2047, so a whole block is subtracted.
                outfileLen = outfileLen - BUFF_SIZE

                j = 0
                Do
                    j = j + 1
                    c1 = Rdata(j - 1)
                    If c2 <> c1 Then
                        fileleng = fileleng + 1
                        OBuf(fileleng - 1) = c1
                        If fileleng = BUFF_SIZE Then
                            FilePut(iix, OBuf)
                            fileleng = 0
                        End If
                        c2 = c1
                    Else
                        ' The count follows the repeated byte and is consumed with it. The copy
                        ' that made the run's first appearance was already written, so the count
                        ' adds only the extra copies.
                        j = j + 1
                        c1a = Rdata(j - 1)
                        For rcc = 1 To c1a Step 1
                            fileleng = fileleng + 1
                            OBuf(fileleng - 1) = c1
                            If fileleng = BUFF_SIZE Then
                                FilePut(iix, OBuf)
                                fileleng = 0
                            End If
                        Next
                    End If
                Loop While j < read_buffi
                System.Windows.Forms.Application.DoEvents()
                If outfileLen <= 0 Then
                    Exit Do
                End If
            Loop

            If fileleng > 0 Then
                If fileleng = BUFF_SIZE Then
                    FilePut(iix, OBuf)
                Else
                    For rcc = 1 To fileleng Step 1
                        FilePut(iix, OBuf(rcc - 1))
                    Next
                End If
            End If
        End If

        FileClose(iix)
        FileClose(curfileno)

    End Sub
    ''' <summary>
    ''' Unpacks a folder packed by CompressDataFile. It reads the header record from COMP.TMP,
    ''' decodes COMP.TM0 from it, reads the count and index, and copies each entry's bytes back to
    ''' its named file. It then writes the header as record 1 of Unknown.IPC and deletes both work
    ''' files. The meter covers two passes of n steps out of n*2+1, then ends at 100.
    ''' </summary>
    Public Sub ExtendDataFile(ByRef path As String)

        Dim i As Integer
        Dim ctl(100000) As CompFile_control
        Dim ipc_file_cnt As Integer
        Dim compFileNo As Integer
        Dim fln As String
        Dim procPos As Short
        Dim compFileName As String
        Dim aut_com As Typ_Bukken.SOLDEVO_BukkenKanriManage

        ' Setting the attributes to Normal clears flags such as read-only before the file is
        ' opened and finally deleted.
        FileSystem.SetAttr(path & "\" & "COMP.TMP", FileAttribute.Normal)

        ''//***************************************
        ''//SOLDEVO BukkenKanriManageの内容をＣＯＭＰファイル
        ''//から呼び出し
        ''//***************************************
        compFileNo = FreeFile()
        FileOpen(compFileNo, path & "\" & "COMP.TMP", OpenMode.Binary)
        With aut_com
            .BLD = ""
            .KindOfSOLDEVO = ""
            .DataVersion = ""
            ' The header is read from position 1, where CompressDataFile wrote it.
            FileGet(compFileNo, aut_com)
            .setDataFromFileGet()
        End With
        FileClose()
        ''//*********************
        ''//COMP.TMPのIPAC部分を抽出するための処理
        ''//*********************
        Call extendSub(path & "\" & "COMP.TMP", "", path)

        ''//***********************************
        ''//ファイル長の長いファイルを優先的に処理させる
        '' 修正
        ''//***********************************
        fln = path & "\" & "COMP.TM0"
        compFileNo = FreeFile()
        FileOpen(compFileNo, fln, OpenMode.Binary)
        ' The count and then the index entries are read in order, so the entries start at byte 5,
        ' as they were written.
        Call FileGet(compFileNo, ipc_file_cnt)
        For i = 1 To ipc_file_cnt
            Call FileGet(compFileNo, ctl(i))
            procPos = Int(i / (ipc_file_cnt * 2 + 1) * 100)
            Call setFormMeter(procPos)
        Next i
        FileClose(compFileNo)
        For i = 1 To ipc_file_cnt Step 1
            '推理「AC」よりＣＯＭＰファイル名を指定
            compFileName = Trim(ctl(i).fname)
            ' Every stored name is checked before resolve writes anything to the folder.
            If Not isInsideFolder(path, compFileName) Then
                Throw New System.IO.InvalidDataException(compFileName)
            End If
            Call resolve(fln, path & "\" & compFileName, ctl(i))
            procPos = Int((ipc_file_cnt + i) / (ipc_file_cnt * 2 + 1) * 100)
            Call setFormMeter(procPos)
        Next i

        ' 書込みオープン
        compFileNo = FreeFile()
        fln = path & "\" & "Unknown.IPC"
        ' Random mode with a record length of Len(aut_com) puts record 1 exactly at the start of
        ' the file.
        FileOpen(compFileNo, fln, OpenMode.Random, , , Len(aut_com))
        With aut_com
            Call .setDataForFilePut()
            FilePut(compFileNo, CType(aut_com, ValueType), 1)
        End With
        FileClose(compFileNo)
        ' 削除
        If Dir(path & "\" & "COMP.TM0") <> "" Then
            ' Both work files are removed, leaving only the restored files and Unknown.IPC.
            Kill(path & "\" & "COMP.TM0")
        End If
        ' 削除
        If Dir(path & "\" & "COMP.TMP") <> "" Then
            Kill(path & "\" & "COMP.TMP")
        End If

        ' progress 修正
        Dim procpost As Short
        procpost = 100
        Call setFormMeter(procpost)
    End Sub

End Module
