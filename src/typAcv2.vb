' Loads the records of RIRON.ACE from the directory in GBL_SYSD into the global array gRIGAS.
' Entry 0 gets empty names, and the records fill entries from 1 upward. The entry after the last
' record gets "*" in both name fields as an end marker. The function returns 0 on success and -1
' if the file cannot be opened, and any other error is raised again with a message from
' FileErrorMessage.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Module typAcv2

    ''' <summary>
    ''' Indices run from 0 to 16. With entry 0 unused and one entry taken by the marker, at most 15
    ''' file records fit.
    ''' </summary>
    Public gRIGAS(16) As RIRONREC

    '2011/4/13 
    Public Structure RIRONREC
        Dim na2 As String
        Dim HatuMin As Short
        Dim HatuMax As Short
        Dim EXGas As Single
        Dim gasID_kanki As Short
        Dim na3 As String
        Dim gasID_GHP As Short
    End Structure

    '2011/4/13 
    '//////////////////////////////////////////////////////////////////////////////////
    '   関数名 : ＲＩＲＯＮテーブル読込み（理論性能線計算）
    '   機能   : 
    '   備考   : 
    '   履歴   : 2011/04/13 ガス追加
    '/////////////////////////////////////////////////////////////////////////////////
    Public Function ReadExGas() As Short
        On Error GoTo ReadExGas_Err

        Dim i As Short
        Dim InputFn As Short
        Dim Fn As String
        ReadExGas = 0
        GBLDebugTrace.ZZEnt("ReadExGas")
        Fn = GBL_SYSD & "RIRON.ACE"

        'RIRONテーブルの読込み
        InputFn = FileOpenMan(Fn, "Input", 0)
        If InputFn < 0 Then
            ReadExGas = -1
            Exit Function
        End If

        gRIGAS(0).na2 = ""      '2011/4/13 
        gRIGAS(0).na3 = ""      '2011/4/13 

        'INPUT
        i = 0
        ' Each pass reads seven values, in this fixed order, into the next entry. An empty file
        ' leaves i at 0, so the marker goes to index 1.
        Do While Not EOF(InputFn)
            i = i + 1
            Input(InputFn, gRIGAS(i).na2)                       '2011/4/13
            Input(InputFn, gRIGAS(i).HatuMin)                   '2011/4/13
            Input(InputFn, gRIGAS(i).HatuMax)                   '2011/4/13
            Input(InputFn, gRIGAS(i).EXGas)                     '2011/4/13
            Input(InputFn, gRIGAS(i).gasID_kanki)               '2011/4/13
            Input(InputFn, gRIGAS(i).na3)                       '2011/4/13
            Input(InputFn, gRIGAS(i).gasID_GHP)                 '2011/4/13
        Loop

        FileClose(InputFn)
        If InputFn > 0 Then FileClose(InputFn)


        gRIGAS(i + 1).na2 = "*"     '2011/4/13 
        gRIGAS(i + 1).na3 = "*"     '2011/4/13 

        GBLDebugTrace.ZZExit("ReadExGas " & VB.Str(ReadExGas))
        Exit Function

' The -2 is set, but the error is then raised, so callers see the error rather than that value.
ReadExGas_Err:
        If InputFn > 0 Then FileClose(InputFn)
        ReadExGas = -2
        Err.Description = FileErrorMessage(Err.Number, "マスターファイル RIRON.ACE")
        Err.Raise(Err.Number, Err.Source, Err.Description)
        Exit Function

    End Function


End Module
