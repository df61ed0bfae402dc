Option Strict Off
Option Explicit On

Module AceVSub3
    '
    '   VCLファイル用DATAの初期化　
    '   ３昇降設備仕様データに変更
    '
    Public Sub Init_VCL_DATA(ByRef CALCREC() As typAcv.VclRec, ByRef RecMax As Short)
        Dim I As Short
        '
        For I = 1 To RecMax
            CALCREC(I).ID = -1 '未定義
            CALCREC(I).RecATR = 0
            CALCREC(I).DAT1 = ""
            CALCREC(I).DAT2 = 0
            CALCREC(I).DAT3 = 0
            CALCREC(I).DAT4 = 0
            CALCREC(I).DAT5 = 0.0#
            CALCREC(I).DAT6 = 0.0#
            CALCREC(I).DAT7 = 0.0#
            CALCREC(I).DAT8 = 0.0#
            CALCREC(I).DAT9 = 0.0#
            CALCREC(I).DAT10 = 0.0#
            CALCREC(I).DAT11 = 0
            CALCREC(I).DAT12 = 0
        Next I
    End Sub

    Sub CheckRoomKaiKigou(ByRef tmp As String, ByRef LastCond As Short)
        '-------------------------------
        '   階記号のチェック　一文字の場合
        '   Ｂ記号のチェック
        '   入力ＯＫならLastCond=0
        '-------------------------------
        Dim Work As Short
        '
        ' 階記号の入力に間違いがある。
        LastCond = 0
        '
        If Trim(tmp) = "" Then
            LastCond = -1 '空白は不可
            Exit Sub
        End If
        Work = InStr("0123456789B", Mid(tmp, 1, 1))
        If Work = 0 Then
            LastCond = -2 '数字、Bのみ
            Exit Sub
        End If
        If Mid(tmp, 1, 1) = "B" Then
            Work = InStr("0123456789", Mid(tmp, 2, 1))
            If Work = 0 Then
                LastCond = -2 'Ｂの次が数字の場合
                Exit Sub
            End If
        Else
            Work = InStr("0123456789 ", Mid(tmp, 2, 1))
            If Work = 0 Then
                LastCond = -2  '数字,空白のみ
                Exit Sub
            End If
        End If
    End Sub

    Private Function Hexa(ByRef X As Object, ByRef n As Short) As String
        'X → 16進数表示にする
        'nケタ目以降の16進文字を返す
        '例）Hexa(255,4) → 00FF
        '
        Dim tmp As String = New String("0", n) & Hex(X)
        Return Right(tmp, n)
    End Function

    Public Function MakeIndex_VentRoom(ByRef MAKFLG As Short, ByRef NewRoom As Short, ByRef a_NUMRMD As Object, ByRef a_RMDINDEX() As typAcv.RoomIndexRec, ByRef a_VKTINDEX() As Short) As Short
        '-------------------------------
        '   ＲＭＤインデックス作成
        '   ＭＡＫＦＬＧ＝１ → 計算用
        '   ＭＡＫＦＬＧ＝０ → 集計用
        '   新室数の読込
        'INPUT :MAKFLG   1:計算（演算符号ありのＣｏｎｄを区別）
        '		0:集計（演算符号に関わらず普通に計算する）
        '		（演算符号：W,w,+,-）
        'INPUT/OUTPUT: a_VKTINDEX - 用途/符号順インデックス（ＶＫＴの行番号）
        'OUTPUT: NewRoom - 新室数、a_NumRMD- 室数、a_RMDINDEX - ＲＭＤインデックス
        '-------------------------------
        Dim ROM As typAcr.RoomConditionRec
        Dim LoopR As Short
        Dim LastI As Short
        Dim GRM As Short
        Dim SYORI_STATUS As Short
        '
        AppMain.GBLDebugTrace.ZZEnt("MakeIndex_VentRoom")
        SYORI_STATUS = 0
        NewRoom = 0
        a_NUMRMD = 0
        With ROM
            Call ROM.Initialize()
            On Error GoTo KYOTO_ERR
            GRM = FILOPEN.FileOpenMan(GBL_WorkingDirectory & ".ROM", "RAND_RW", typAcr.RoomConditionRecLength)
            If GRM < 0 Then
                SYORI_STATUS = -1
                GoTo MakeIndex_Exit2
            End If
            LastI = CType(LOF(GRM) / typAcr.RoomConditionRecLength, Short)
            For LoopR = 1 To LastI
                .ROOM.Kai = ""
                .ROOM.Kigou = ""
                .ROOM.Meisyou = ""
                FileGet(GRM, ROM, LoopR)
                'ＲＭＤインデックス作成
                Select Case ROM.Cond
                    Case 1 '計算結果が１度もない状態(CALCFLに対応している)
                        a_RMDINDEX(LoopR).Cond = 255
                        a_RMDINDEX(LoopR).EXID = 0
                        a_RMDINDEX(LoopR).SAID = 0
                        a_RMDINDEX(LoopR).Kai = ""
                        a_RMDINDEX(LoopR).Kigou = ""
                    Case 2 To 3 '２データの読み込み
                        If .Cond = 2 Then NewRoom = NewRoom + 1
                        If MAKFLG = 0 Then
                            '参照計算の名前集め・データファイル集計時
                            'Ｃｏｎｄが２or３のものを全てすべて拾う
                            a_NUMRMD = a_NUMRMD + 1
                            a_RMDINDEX(LoopR).Cond = 1
                            If ROM.VRM.EXKeitouID > 0 Then
                                a_RMDINDEX(LoopR).EXID = ROM.VRM.EXKeitouID
                            Else
                                a_RMDINDEX(LoopR).EXID = 0
                            End If
                            If ROM.VRM.SAKeitouID > 0 Then
                                a_RMDINDEX(LoopR).SAID = ROM.VRM.SAKeitouID
                            Else
                                a_RMDINDEX(LoopR).SAID = 0
                            End If
                            a_RMDINDEX(LoopR).Kai = ROM.ROOM.Kai
                            a_RMDINDEX(LoopR).Kigou = ROM.ROOM.Kigou

                        Else
                            '計算時
                            'Ｃｏｎｄが２or３でも演算符号＝i.dフィルターを拾わない
                            '演算符号がi.d以外のものを選ぶ
                            If (ROM.VRM.KeisanNo <> 1) And (ROM.VRM.KeisanNo <> 15) Then
                                '演算符号がＷ，＋，－の場合
                                a_NUMRMD = a_NUMRMD + 1
                                a_RMDINDEX(LoopR).Cond = 1
                                If ROM.VRM.EXKeitouID > 0 Then
                                    a_RMDINDEX(LoopR).EXID = ROM.VRM.EXKeitouID
                                Else
                                    a_RMDINDEX(LoopR).EXID = 0
                                End If
                                If ROM.VRM.SAKeitouID > 0 Then
                                    a_RMDINDEX(LoopR).SAID = ROM.VRM.SAKeitouID
                                Else
                                    a_RMDINDEX(LoopR).SAID = 0
                                End If
                                a_RMDINDEX(LoopR).Kai = ROM.ROOM.Kai
                                a_RMDINDEX(LoopR).Kigou = ROM.ROOM.Kigou
                            Else
                                'それ以外の場合、符号に使われない'XX室というコードを与える
                                a_RMDINDEX(LoopR).Cond = 253
                                a_RMDINDEX(LoopR).EXID = 0
                                a_RMDINDEX(LoopR).SAID = 0
                                a_RMDINDEX(LoopR).Kai = "XX"
                                a_RMDINDEX(LoopR).Kigou = "XXXXXX"
                            End If
                        End If
                    Case -1
                        a_RMDINDEX(LoopR).Cond = 253
                        a_RMDINDEX(LoopR).EXID = 0
                        a_RMDINDEX(LoopR).SAID = 0
                        a_RMDINDEX(LoopR).Kai = "XX"
                        a_RMDINDEX(LoopR).Kigou = "XXXXXX"
                End Select
                a_RMDINDEX(LoopR).RecNo = LoopR
            Next LoopR
            FileClose(GRM)
            For LoopR = LastI + 1 To 1200
                a_RMDINDEX(LoopR).Cond = 254
                a_RMDINDEX(LoopR).EXID = 0
                a_RMDINDEX(LoopR).SAID = 0
                a_RMDINDEX(LoopR).Kai = "YY"
                a_RMDINDEX(LoopR).Kigou = "YYYYYY"
                a_RMDINDEX(LoopR).RecNo = LoopR
            Next LoopR
            '
            Call SortRoomIndex(a_RMDINDEX, a_VKTINDEX)
        End With
        '
MakeIndex_Exit2:
        '
        If GRM > 0 Then
            FileClose(GRM)
        End If
        '
MakeIndex_Exit:
        '
        MakeIndex_VentRoom = SYORI_STATUS
        AppMain.GBLDebugTrace.ZZExit("MakeIndex_VentRoom " & SYORI_STATUS)
        Exit Function
KYOTO_ERR:
        '
        SYORI_STATUS = -2
        ' 合計・集計モード時、一旦ファイルを近い、表示画面終了後、
        ' 必要に応じ再度開く
        Err.Description = FILOPEN.FileErrorMessage(Err.Number, "作業用ファイル ROM")
        Err.Raise(Err.Number, Err.Source, Err.Description)
        '
        GoTo MakeIndex_Exit
    End Function

    Public Function MakeIndex_VentKeitou(ByRef a_VKT() As typAcv.VktRec, ByRef a_NUMVKT As Short, ByRef a_VKTINDEX() As Short) As Short
        '-------------------------------
        '   "User Defined.VKT"より、用途・符号順インデックス作成
        'INPUT :NONE
        'OUTPUT:a_VKT:用途・符号テーブル、a_NUMVKT:用途・符号テーブルの個数
        '		a_VKTINDEX:用途・符号順インデックス（INTEGER）（ＶＫＴの行番号）
        '-------------------------------
        Dim I As Short
        Dim LastI As Short
        Dim VKT As Short
        '
        Dim SYORI_STATUS As Short
        '
        AppMain.GBLDebugTrace.ZZEnt("MakeIndex_VentKeitou")
        SYORI_STATUS = 0
        '
        On Error GoTo KYOTO_ERR
        If ExistFile_.ExistFile(GBL_WorkingDirectory & ".VKT", FileAttribute.Archive) Then
            VKT = FILOPEN.FileOpenMan(GBL_WorkingDirectory & ".VKT", "RAND_RW", Len(a_VKT(0)))
            If VKT < 0 Then
                SYORI_STATUS = -1
                GoTo MakeIndex_Exit2
            End If
            LastI = LOF(VKT) / Len(a_VKT(0))

            For I = 1 To LastI
                a_VKT(I).Kigou = ""
                a_VKT(I).Meisyou = ""
                FileGet(VKT, a_VKT(I), I)
                a_VKT(I).RecNo = I
            Next I
            FileClose(VKT)
        Else
            LastI = 0
            For I = 1 To 750
                a_VKT(I).Kigou = ""
                a_VKT(I).Meisyou = ""
                a_VKT(I).RecNo = -1
            Next I
        End If
        For I = LastI + 1 To 750
            a_VKT(I).ID = -2
            a_VKT(I).RecNo = I
        Next I

        Call SortVKeitouIndex(a_VKT, a_NUMVKT, a_VKTINDEX)
        '
MakeIndex_Exit2:
        '
        If VKT > 0 Then
            FileClose(VKT)
        End If
        '
MakeIndex_Exit:
        '
        MakeIndex_VentKeitou = SYORI_STATUS
        AppMain.GBLDebugTrace.ZZExit("MakeIndex_VentKeitou " & SYORI_STATUS)
        Exit Function
KYOTO_ERR:
        '
        SYORI_STATUS = -2

        ' 合計・集計モード時、一旦ファイルを近い、表示画面終了後、
        ' 必要に応じ再度開く
        Err.Description = FILOPEN.FileErrorMessage(Err.Number, "作業用ファイル VKT")
        Err.Raise(Err.Number, Err.Source, Err.Description)
        '
        GoTo MakeIndex_Exit

    End Function

    ''' <summary>
    ''' 集計室・符号順に並び替える
    ''' </summary>
    Private Sub SortRoomIndex(ByRef a_RMDINDEX() As typAcv.RoomIndexRec, ByRef a_VKTINDEX() As Short)
        '
        Dim Key(1200) As String
        Dim TMPKey As New AppUtilForDotNet.tFixedLengthString(24)
        Dim RMDINDEXREC As typAcv.RoomIndexRec
        Dim D As Short
        Dim I As Short
        Dim J As Short
        Dim K As Short
        AppMain.GBLDebugTrace.ZZEnt("SortRoomIndex")
        K = 0
        For I = 1 To 1200
            Key(I) = Hexa(a_RMDINDEX(I).Cond, 2) & _
            Hexa(a_VKTINDEX(a_RMDINDEX(I).EXID), 4) & _
            Hexa(a_VKTINDEX(a_RMDINDEX(I).SAID), 4) & _
            SelRoomSub.GetRoomSORTKey(a_RMDINDEX(I).Kai) & _
            a_RMDINDEX(I).Kigou & _
            Right(10000 + a_RMDINDEX(I).RecNo, 4)
            Key(I) = Strf_.KLeft(Key(I) & Space(24), 24)
            If a_RMDINDEX(I).Cond <> 254 Then K = K + 1
        Next I
        D = 1200
        Do
            If D <= 1 Then
                D = 1
            Else
                D = Int(D / 1.3)
                If D = 9 Or D = 10 Then D = 11
            End If
            J = 0
            For I = 1 To K - D
                If Key(I) & "" > Key(I + D) & "" Then
                    TMPKey.Value = Key(I)
                    Key(I) = Key(I + D)
                    Key(I + D) = TMPKey.Value

                    RMDINDEXREC = a_RMDINDEX(I)
                    a_RMDINDEX(I) = a_RMDINDEX(I + D)
                    a_RMDINDEX(I + D) = RMDINDEXREC

                    J = 1
                End If
            Next I
        Loop While J = 1 Or D > 1
        '
        AppMain.GBLDebugTrace.ZZExit("SortRoomIndex")
        '
    End Sub

    ''' <summary>
    ''' 用途符号テーブル、VKTの行番号を用途符号順に並び替える
    ''' </summary>
    Private Sub SortVKeitouIndex(ByRef a_VKT() As typAcv.VktRec, ByRef a_NUMVKT As Short, ByRef a_VKTINDEX() As Short)
        '
        Dim Key(750) As String
        Dim TMPKey As New AppUtilForDotNet.tFixedLengthString(30)
        Dim VKTREC As typAcv.VktRec
        Dim SAKUJO As Short
        Dim tmp As String
        Dim tmp2 As String
        Dim tmp3 As String
        Dim D As Short
        Dim I As Short
        Dim J As Short
        Dim K As Short
        AppMain.GBLDebugTrace.ZZEnt("SortVKeitouIndex")
        a_NUMVKT = 0
        SAKUJO = 0
        tmp = ""
        tmp2 = ""
        For I = 1 To 750
            Select Case a_VKT(I).ID
                Case Is > 0
                    a_NUMVKT = a_NUMVKT + 1
                    tmp2 = Hexa(a_VKT(I).Syubetu, 2)
                    tmp = ReformStr.Reform(a_VKT(I).Kigou, 10)
                Case -1
                    SAKUJO = SAKUJO + 1
                    tmp2 = Hexa(254, 2)
                    tmp = New String("Y", 25)
                Case -2
                    tmp2 = Hexa(255, 2)
                    tmp = New String("Z", 25)
            End Select
            tmp3 = Right(1000 + a_VKT(I).RecNo, 3)
            Key(I) = Strf_.KLeft(tmp2 & tmp & tmp3 & Space(30), 30)
        Next I
        K = 750
        D = K
        Do
            If D <= 1 Then
                D = 1
            Else
                D = Int(D / 1.3)
                If D = 9 Or D = 10 Then D = 11
            End If
            J = 0
            For I = 1 To K - D
                If Key(I) & "" > Key(I + D) & "" Then
                    TMPKey.Value = Key(I)
                    Key(I) = Key(I + D)
                    Key(I + D) = TMPKey.Value

                    VKTREC = a_VKT(I)
                    a_VKT(I) = a_VKT(I + D)
                    a_VKT(I + D) = VKTREC

                    J = 1
                End If
            Next I
        Loop While J = 1 Or D > 1
        a_VKTINDEX(0) = 0
        For I = 1 To 750
            a_VKTINDEX(a_VKT(I).RecNo) = I
        Next I
        '
        AppMain.GBLDebugTrace.ZZExit("SortVKeitouIndex")
        '
    End Sub

End Module
