' Exchanges two values passed ByRef. The three record swaps log entry and exit through
' GBLDebugTrace, and all of them except SwapKEITO pass both sides through Clone. The scalar swaps
' use a single temporary.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

Module Swap
    ''''''''''''''''''''''''''''''''''''''''''''''
    '   サブ 移し替え      : 移し替え
    '   機能               : 移し替え
    '               :
    '   戻り値             :
    '   備考   : 1998/09/01 負荷特性テーブル新規
    ''''''''''''''''''''''''''''''''''''''''''''''
    Public Sub SwapACP(ByRef arg1 As typAcp.ACPMInformRec, ByRef arg2 As typAcp.ACPMInformRec)
        Dim tmpArg1 As typAcp.ACPMInformRec
        Dim tmpArg2 As typAcp.ACPMInformRec
        GBLDebugTrace.ZZEnt("SwapACP")

        ' Both sides are cloned before either argument is overwritten. Because Clone builds new
        ' Plan arrays, afterwards neither record shares array storage with the other or with the
        ' temporaries.
        tmpArg1 = arg1.Clone
        tmpArg2 = arg2.Clone
        arg1 = tmpArg2.Clone
        arg2 = tmpArg1.Clone

        GBLDebugTrace.ZZExit("SwapACP")
    End Sub

    Public Sub SwapKEITO(ByRef arg1 As typAck.KeitouInformRec, ByRef arg2 As typAck.KeitouInformRec)
        Dim tmpArg1 As typAck.KeitouInformRec
        Dim tmpArg2 As typAck.KeitouInformRec
        GBLDebugTrace.ZZEnt("SwapKEITO")

        ' Plain assignment is used here instead of Clone, so nothing inside these records is
        ' copied deeply.
        tmpArg1 = arg1
        tmpArg2 = arg2
        arg1 = tmpArg2
        arg2 = tmpArg1

        GBLDebugTrace.ZZExit("SwapKEITO")
    End Sub
    Public Sub SwapRoomB(ByRef arg1 As typAcr.RoomConditionRec, ByRef arg2 As typAcr.RoomConditionRec)
        Dim tmpArg1 As typAcr.RoomConditionRec
        Dim tmpArg2 As typAcr.RoomConditionRec
        GBLDebugTrace.ZZEnt("SwapRoomB")

        tmpArg1 = arg1.Clone
        tmpArg2 = arg2.Clone
        arg1 = tmpArg2.Clone
        arg2 = tmpArg1.Clone

        GBLDebugTrace.ZZExit("SwapRoomB")
    End Sub

    ''' <summary>
    ''' ISwap, CSwap, SSwap and LSwap differ only in their type: Short, String, Single and Integer.
    ''' </summary>
    Public Sub ISwap(ByRef arg1 As Short, ByRef arg2 As Short)
        Dim tmpArg As Short
        tmpArg = arg1
        arg1 = arg2
        arg2 = tmpArg
    End Sub


    Public Sub CSwap(ByRef arg1 As String, ByRef arg2 As String)
        Dim tmpArg As String
        tmpArg = arg1
        arg1 = arg2
        arg2 = tmpArg
    End Sub

    Public Sub SSwap(ByRef arg1 As Single, ByRef arg2 As Single)
        Dim tmpArg As Single
        tmpArg = arg1
        arg1 = arg2
        arg2 = tmpArg
    End Sub

    Public Sub LSwap(ByRef arg1 As Integer, ByRef arg2 As Integer)
        Dim tmpArg As Integer
        tmpArg = arg1
        arg1 = arg2
        arg2 = tmpArg
    End Sub

End Module
