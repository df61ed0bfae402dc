Module Strf_
    '   ＳＴＲＦ２：		サブプログラム
    '
    '   パラメータ：
    '   argV		：VAR		：IN		：数値
    '   FSIZE		：SINT15	：IN		：文字列ファイルサイズ
    '   Num		：SINT15	：IN		：小数点以下の長さ
    '   Strf2		：str		：OUT		：変換された文字列
    '
    '   機能：
    '   変数argVを文字列に変換するサブルーチン
    '
    Public Function STRF2(ByRef argV As Double, ByRef FSIZE As Short, ByRef Num As Short) As String

        Dim F1W, F0W, F0 As Double
        Dim FIND As Double = 0.5 ' 端数処理
        Dim F1, F2 As Double
        Dim stIN, stOut, wstr As String
        Dim w_num As Short = Num
        Dim sgn As Short
        Dim lglen As Short

        If w_num <= 0 Then w_num = 0
        sgn = 0
        If argV < 0 Then sgn = 1
        lglen = FSIZE - sgn - w_num - 1
        If lglen < 0 Then w_num = FSIZE - sgn - 1
        F1W = 10 ^ w_num

        F0W = Math.Abs(argV)
        If w_num = 0 Then
            F0W = Int(F0W + FIND)
            wstr = Mid(Str(F0W), 2)
            If sgn = 1 Then
                wstr = "-" & wstr
            End If
            If Len(wstr) > FSIZE Then
                wstr = New String("*", FSIZE)
            Else
                wstr = (Space(FSIZE) & wstr).Substring(Len(Space(FSIZE) & wstr) - FSIZE)
            End If
        Else
            F0W = Int(F0W * F1W + FIND)
            F1 = Int(F0W / F1W)
            stIN = Mid(Str(F1), 2)
            If sgn = 1 Then
                stIN = "-" & stIN
            End If
            F2 = F0W - F1 * F1W  ' Mod F1W
            Dim stOut1 As String = (New String("0", w_num) & Mid(Str(F2), 2))
            Dim tstr As String = (stOut1).Substring(stOut1.Length - w_num)
            stOut = tstr
            stOut = stIN & "." & stOut
            If Len(stIN) > FSIZE Then
                wstr = New String("*", FSIZE)
            Else
                If Len(stOut) > FSIZE Then
                    wstr = stOut.Substring(0, FSIZE)
                Else
                    wstr = (Space(FSIZE - w_num) & stOut).Substring(Len(Space(FSIZE - w_num) & stOut) - FSIZE)
                End If
            End If
        End If

        STRF2 = wstr

    End Function

    '----------------------------------------------------------------------
    '関数名     :TrimRearZero
    '機能       :文字列中の最初のNull文字以降を除去した文字列を返す
    '返り値     :処理結果文字列
    '機能説明   :
    '備考       :
    '----------------------------------------------------------------------
    Public Function TrimRearZero(ByRef a_str As String) As String
        Dim zeroPos As Short
        zeroPos = InStr(a_str, vbNullChar)
        If zeroPos > 0 Then
            TrimRearZero = Microsoft.VisualBasic.Left(a_str, zeroPos - 1)
        Else
            TrimRearZero = a_str
        End If
    End Function

    '----------------------------------------------------------------------
    '関数名     :KlenB
    '機能       :文字列のバイト数を取得する
    '返り値     :バイト数
    '機能説明   :
    '備考       :
    '----------------------------------------------------------------------
    Public Function KlenB(ByRef in_str As String) As Integer
        KlenB = Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(in_str)
    End Function

    '----------------------------------------------------------------------
    '関数名     :KLeft
    '機能       :バイト数を考慮してLeft関数を処理する
    '返り値     :処理結果文字列
    '機能説明   :
    '備考       :
    '----------------------------------------------------------------------
    Public Function KLeft(ByRef in_str As String,
                          ByRef n As Short) As String
        Dim sjis_bytes() As Byte
        Dim an As Short

        sjis_bytes = Text.Encoding.GetEncoding("Shift_JIS").GetBytes(in_str)

        If n > sjis_bytes.Length Then
            an = sjis_bytes.Length
        Else
            an = n
        End If

        KLeft = System.Text.Encoding.Default.GetString(sjis_bytes, 0, an)

    End Function

    '----------------------------------------------------------------------
    '関数名     :KMid
    '機能       :バイト数を考慮してMid関数（要開始バイト指定）を処理する
    '返り値     :処理結果文字列
    '機能説明   :
    '備考       :
    '----------------------------------------------------------------------
    Public Function KMid(ByRef in_str As String,
                         ByRef n As Short) As String
        Dim sjis_bytes() As Byte

        sjis_bytes = Text.Encoding.GetEncoding("Shift_JIS").GetBytes(in_str)

        If n > sjis_bytes.Length Then
            KMid = ""
        Else
            KMid = System.Text.Encoding.Default.GetString(sjis_bytes, n - 1, sjis_bytes.Length - n + 1)
        End If
    End Function

    '   ＳＴＲＢ：		サブプログラム
    '
    '   パラメータ：
    '   argV		：VAR		：IN		：数値
    '   Strnum2	：SINT15	：IN		：文字列データ長
    '   ST		：STR		：OUT		：文字列
    '
    '   機能：
    '
    '
    Public Function StrB(ByRef argV As Double, ByRef FSIZE As Short,
                         ByRef Num As Short) As String

        Dim wX As String
        Dim i As Short

        wX = Strf(argV, FSIZE, Num)

        If Microsoft.VisualBasic.Left(wX, 1) <> "*" And Num > 0 Then
            For i = FSIZE To FSIZE - Num + 2 Step -1
                If Mid(wX, i, 1) = "0" Then
                    Mid(wX, i, 1) = " "
                Else
                    Exit For
                End If
            Next

            If InStr(wX, ". ") > 0 Then
                Mid(wX, InStr(wX, ". "), 2) = "  "
            End If
        End If

        StrB = wX

    End Function

    '----------------------------------------------------------------------
    '関数名     :ChgVal
    '機能       :
    '返り値     :
    '機能説明   :Val関数相当
    '備考       :
    '----------------------------------------------------------------------
    Public Function ChgVal(ByRef avarX As String) As String

        Dim i As Integer
        Dim nMinus As Integer = 0
        Dim nPlus As Integer
        Dim nPoint As Integer
        Dim OrgVal As String
        Dim work As String
        Dim strMoji As String

        nPoint = 0
        work = ""
        OrgVal = Microsoft.VisualBasic.Trim(avarX)
        'チェック追加
        'Plusマイナスはポイント数が２点の場合、先頭にしかないかチェック（ｖａｌと異なる処理）
        If InStr(OrgVal, "-") > 1 Or InStr(OrgVal, "+") > 1 Then
            ChgVal = "0"
            Exit Function
        End If

        For i = 1 To Len(OrgVal)
            strMoji = Mid(OrgVal, i, 1)    '対象となる文字列
            If InStr("0123456789.-+", strMoji) <> 0 Then
                If strMoji = "-" Then         '符号数チェック
                    If nPoint > 0 Then Exit For
                    nMinus = nMinus + 1
                    If nMinus > 1 Then Exit For  '2以上（複数符号）なら終了
                End If
                If strMoji = "+" Then         '符号数チェック
                    If nPoint > 0 Then Exit For
                    nPlus = nPlus + 1
                    If nPlus > 1 Then Exit For  '2以上（複数符号）なら終了
                End If
                If strMoji = "." Then         '「.」ポイント数チェック
                    nPoint = nPoint + 1
                    If nPoint > 1 Then Exit For  '2以上（複数ポイント）なら終了
                End If

                work = work & strMoji
            Else
                Exit For
            End If
        Next i
        If work = "-" Or work = "+" Or work = "." Or work = "" Or work = "-." Then
            work = "0"
        End If
        ChgVal = work

    End Function

    '   ＳＴＲＦＯＲＭ：		サブプログラム
    '
    '   パラメータ：
    '   argV		：VAR		：IN		：数値
    '   FSIZE		：SINT15	：IN		：文字列ファイルサイズ
    '   Num		：SINT15	：IN		：小数点以下の長さ
    '   strformstd	：str		：OUT		：変換された文字列
    '
    '   機能：
    '   変数argVを文字列に変換するサブルーチン
    '
    Public Function strform(ByRef argV As Object, ByRef FSIZE As Short, Optional ByRef Num As Short = 0) As String
        Dim wX As Decimal
        Dim wform As String
        Dim strformstd As String

        wX = argV

        If Num = 0 Then
            wform = "0"
        Else
            wform = "#0." & New String("0", Num)
        End If
        strformstd = Format(wX, wform)
        If Len(strformstd) > FSIZE Then strformstd = New String("*", FSIZE)

        strform = strformstd

    End Function

    '   ＭＩＤＤＥＬＩＭ：		サブプログラム
    '
    '   パラメータ：
    '   arg		：STR		：IN		：文字列
    '   Num		：SINT15	：IN		：引数の段数
    '   midstd		：str		：OUT		：項目
    '
    '   機能：
    '
    '
    '   文字列argに存在する段数Numの区切り文字として使用されている
    '   コンマで区切られている項目を返す
    '
    Public Function MidDelim(ByRef arg As String, ByRef Num As Short) As String

        Dim i As Short
        Dim j As Short
        Dim k As Short

        k = 0
        j = 1
        Do While 1
            i = InStr(j, arg, ",")
            k = k + 1
            If i = 0 Then
                i = Len(arg) + 1
                Exit Do
            End If

            If k = Num Then
                Exit Do
            End If

            j = i + 1
        Loop

        If k = Num Then
            MidDelim = Mid(arg, j, i - j)
        Else
            MidDelim = ""
        End If

    End Function

    Public Function KRightCut(ByRef in_str As String,
                   ByRef n As Short) As String

        Dim i As Short
        Dim s As Short
        Dim wkstr As String

        s = 0
        For i = 1 To Len(in_str)
            wkstr = Mid(in_str, i, 1)
            If KlenB(wkstr) > 1 Then
                If s < n - 1 Then
                    s = s + 2
                Else
                    Exit For
                End If
            Else
                If s < n Then
                    s = s + 1
                Else
                    Exit For
                End If
            End If
        Next

        KRightCut = KLeft(in_str, s)
    End Function

    '----------------------------------------------------------------------
    '関数名     :DQTrim
    '機能       :"を除去した文字列を返す
    '返り値     :処理結果文字列
    '機能説明   :
    '備考       :先頭と末尾のダブルコーテーションを除去し、文字列内の
    '           :連続するダブルコーテーションをシングルコーテーションにする
    '----------------------------------------------------------------------
    Public Function DQTrim(ByRef in_str As String) As String
        Dim i As Short
        Dim startPos As Short
        Dim endPos As Short

        startPos = 1
        endPos = in_str.Length

        If Microsoft.VisualBasic.Left(in_str, 1) = """" Then startPos = 2
        If Microsoft.VisualBasic.Right(in_str, 1) = """" Then endPos = endPos - 1

        DQTrim = ""

        i = startPos
        Do While i <= endPos
            If Mid(in_str, i, 1) = """" Then
                If i < endPos Then
                    If Mid(in_str, i + 1, 1) = """" Then
                        DQTrim = DQTrim & """"
                        i = i + 2
                    Else
                        DQTrim = DQTrim & Mid(in_str, i, 1)
                        i = i + 1
                    End If
                Else
                    DQTrim = DQTrim & Mid(in_str, i, 1)
                    i = i + 1
                End If
            Else
                DQTrim = DQTrim & Mid(in_str, i, 1)
                i = i + 1
            End If
        Loop
    End Function
    Public Function Strf(ByRef argV As Object,
                         Optional ByRef FSIZE As Short = 4, Optional ByRef Num As Short = 0) As String 'FSIZE 4: as the fields beside the one-argument calls in MPrnACP (WcW, HeW)

        Dim F1W, F0W, F0 As Decimal
        Dim FIND As Decimal = New Decimal(5, 0, 0, False, 1)
        Dim F1, F2 As Decimal
        Dim wdblx As Double
        Dim stIN, stOut, wstr As String
        Dim w_num As Short = Num
        Dim sgn As Short
        Dim lglen As Short

        wdblx = Convert.ToDouble(CDec(argV))

        If w_num <= 0 Then w_num = 0
        sgn = 0
        If wdblx < 0 Then sgn = 1
        lglen = FSIZE - sgn - w_num - 1
        If lglen < 0 Then w_num = FSIZE - sgn - 1
        F0W = New Decimal(Math.Abs(wdblx))
        If w_num = 0 Then
            F0W = Int(F0W + FIND)
            wstr = CStr(F0W)
            If sgn = 1 Then
                wstr = "-" & wstr
            End If
            If Len(wstr) > FSIZE Then
                wstr = New String("*", FSIZE)
            Else
                wstr = (Space(FSIZE) & wstr).Substring(Len(Space(FSIZE) & wstr) - FSIZE)
            End If
        Else
            F1W = New Decimal(10 ^ w_num)
            F0W = Int(F0W * F1W + FIND)
            F1 = Int(F0W / F1W)
            stIN = CStr(F1)
            If sgn = 1 Then
                stIN = "-" & stIN
            End If
            F2 = F0W - F1 * F1W  ' Mod F1W
            Dim stOut1 As String = (New String("0", w_num) & CStr(F2))
            Dim tstr As String = (stOut1).Substring(stOut1.Length - w_num)
            stOut = tstr
            stOut = stIN & "." & stOut
            If Len(stOut) > FSIZE Then
                wstr = New String("*", FSIZE)
            Else
                wstr = (Space(FSIZE - w_num) & stOut).Substring(Len(Space(FSIZE - w_num) & stOut) - FSIZE)
            End If
        End If

        Strf = wstr

    End Function

    Public Function TrimZero(ByRef X As String) As String

        Dim i As Short
        Dim strTRIMstd As String
        strTRIMstd = X
        For i = Len(strTRIMstd) To 1 Step -1
            If Mid(strTRIMstd, i, 1) = "0" Then
                Mid(strTRIMstd, i, 1) = " "
            Else
                If Mid(strTRIMstd, i, 1) = "." Then
                    Mid(strTRIMstd, i, 1) = " "
                    Exit For
                Else
                    Exit For
                End If
            End If
        Next i

        strTRIMstd = RTrim(strTRIMstd)

        TrimZero = strTRIMstd

    End Function

End Module
