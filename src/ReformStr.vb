Module ReformStr
    '== 數字先換成英文
    Private Function MKIK(ByRef X As Integer) As String
        ' Writes X in base 26 with A as the zero digit, e.g. 27 gives "BB"; X is consumed down to
        ' 0.
        Dim hStr As String = ""
        Dim hInt As Integer
        Do
            hInt = X Mod 26
            hStr = Chr(65 + hInt) & hStr
            X = Int(X / 26)
            If X = 0 Then Exit Do
        Loop
        ' Right-aligns to four characters so smaller numbers sort first; 456975 ("ZZZZ") is the
        ' largest value that fits.
        MKIK = Right("    " & hStr, 4)
    End Function
    Private Sub Decomposition(ByRef a As String, ByRef m() As String, ByRef mk As Short, ByRef Num As Short)
        '-- 把字串分解成數字跟英文區段,回傳區段個數Num,第一個數字區段的位置mk
        mk = 0
        Dim Str As String
        Dim i As Short = 0
        ' Mode 2 marks the start, so mk becomes 1 when the text opens with a digit and 2
        ' otherwise.
        Dim Mode As Short = 2
        Dim k As Short
        For k = 1 To Len(a)
            Str = Mid(a, k, 1)
            If InStr("0123456789", Str) > 0 Then   '-- 數字
                If Mode <> 0 Then
                    i = i + 1
                    If Mode = 2 Then mk = i
                    Mode = 0
                End If
                m(i) = m(i) & Str
            Else
                If Mode <> 1 Then
                    i = i + 1
                    If Mode = 2 Then mk = i + 1
                    Mode = 1
                End If
                m(i) = m(i) & Str
            End If
        Next
        Num = i
    End Sub
    Public Function Reform(ByRef a As String, ByRef leng As Short) As String
        '-- 將名稱裡的數字轉成英文字母讓排序可正確(leng最大值10)
        Dim m(10) As String, i As Short
        Dim i2 As Short = leng
        If i2 > 10 Then i2 = 10
        ' Five characters per pair of input characters, rounded up, e.g. leng 3 gives 10.
        i2 = Int(i2 / 2 + 0.5)
        i2 = i2 * 4 + i2
        Dim mx As Double
        Dim mk As Short, Num As Short
        ' Only ten characters are read, so at most ten segments fill m(1..10).
        Decomposition(Left(a, 10), m, mk, Num)
        If mk > 0 Then
            ' Segments alternate, so digit segments sit at every second index from mk.
            For i = mk To Num Step 2
                mx = m(i)
                If mx > 456975 Then mx = 456975
                m(i) = MKIK(CInt(mx))
            Next i
        End If
        Dim Str As String = ""
        For i = 1 To Num
            Str = Str & m(i)
        Next i
        ' Pads with spaces, then cuts to the fixed width so keys compare evenly.
        Reform = Left(Str & Space(i2), i2)
    End Function
End Module
