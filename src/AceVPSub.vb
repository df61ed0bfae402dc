''' <summary>
''' Turns calculation records into output lists: SETPRDAT6 copies before-calculation records (RecATR
''' 1) and puts a RecATR 3 end record in front of each after-calculation record (RecATR 2), while
''' SETPRKH counts and gathers RecATR 1 records and keeps a RecATR 2 record separately. All arrays
''' are used from index 1.
''' </summary>
Module AceVPSub

    '合計のデータ作成
    Public Sub SETPRDAT6(ByRef KEISAN() As typAcv.VclRec, ByRef REDNUM As Short, _
                         ByRef Keh() As typAcv.VclRec, ByRef rs As Short)
        Dim KEICOME As typAcv.VclRec = Nothing
        KEICOME.RecATR = 3 : KEICOME.DAT1 = "" : KEICOME.Reserve = ""

        'レコード数 
        rs = 0
        Dim i As Short
        ' Records with any other RecATR are dropped, and Keh needs room for up to 2 × REDNUM
        ' entries.
        For i = 1 To REDNUM
            If KEISAN(i).RecATR = 1 Then '計算前データ
                rs = rs + 1
                Keh(rs) = KEISAN(i)
            ElseIf KEISAN(i).RecATR = 2 Then '計算後データ
                rs = rs + 1
                Keh(rs) = KEICOME '計算前エンドレコード
                rs = rs + 1
                Keh(rs) = KEISAN(i) '計算後レコード
            End If
        Next

    End Sub

    '科目のデータ作成
    Public Sub SETPRKH(ByRef KEISANREC2() As typAcv.VclRec, ByRef rs As Short, _
                       ByRef Keh() As typAcv.VclRec, ByRef Ond As typAcv.VclRec, ByRef KIKISU As Short)

        KIKISU = 0 '計上期数クリア
        Dim i As Short
        For i = 1 To rs
            If KEISANREC2(i).RecATR = 1 Then
                KIKISU = KIKISU + 1
                Keh(KIKISU) = KEISANREC2(i)
            ElseIf KEISANREC2(i).RecATR = 2 Then
                ' Each RecATR 2 record overwrites Ond, so the last one wins, and Ond is left
                ' unchanged if there is none.
                Ond = KEISANREC2(i)
            End If

        Next


    End Sub

End Module
