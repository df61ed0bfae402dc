' Keeps a rolling record of the latest entry, exit, start and timing messages so that an error
' handler can show them. Each ZZ method writes a tagged text into a fixed ring of slots and then
' advances the pointer through ShiftPoint. TraceBack puts the current Err number and description,
' followed by the ring contents newest first, into a critical message box, and then empties the
' ring.
Option Explicit On
#Region "コードトレース用クラス"
'----------------------------------------------------------------------------
' 機能 : コードトレース(スタックモニター)
' 備考 :  リソースと処理コードが入り組んでいる部分に処理を入れる場合は
'         リソース側にも追加すること
'----------------------------------------------------------------------------
Class DebugTrace
#Region "定数定義"
    ''' <summary>
    ''' The array bound is also 10, so slots 0 through 10 give a ring of eleven entries.
    ''' </summary>
    Const DEBUG_STACK_SIZE As Short = 10 'バックトレース用モジュールスタックサイズ
#End Region

#Region "変数定義"

#Region "インスタンス変数"
    ''' <summary>処理モジュール名</summary>
    Dim PVTmoduleName(10) As String
    ''' <summary>スタックポイント(次回処理モジュール位置ポインタ)</summary>
    Dim PVTstackPoint As Short
    ''' <summary>スタック一巡フラグ</summary>
    Dim PVTCircleFlag As Boolean
#End Region

#End Region

#Region "メソッド"

    ''' <summary>
    ''' ユーザー用　処理モジュール開始情報登録処理
    ''' </summary>
    ''' <param name="ModuleName">処理モジュール名</param>
    ''' <remarks>
    ''' 通常呼び出しでの処理モジュール単位のトレースを行う
    ''' </remarks>
    Sub ZZStart(ByRef ModuleName As String)
        ' Each write goes to the current slot before advancing, so once the ring has wrapped it
        ' overwrites the oldest entry.
        PVTmoduleName(PVTstackPoint) = " *START*" & Trim$(ModuleName)
        ShiftPoint()
        If GBL_EventLog Then
            EventLog.List1.Items.Add((ModuleName))
        End If
    End Sub

    ''' <summary>
    ''' ユーザー用　処理モジュール終了情報登録処理
    ''' </summary>
    ''' <param name="procName">処理モジュール名</param>
    ''' <remarks>
    ''' 通常終了での処理要素の終了トレースを行う
    ''' </remarks>
    Sub ZZExit(ByRef procName As String)
        PVTmoduleName(PVTstackPoint) = Trim$(procName) & " Out "
        ShiftPoint()
    End Sub

    ''' <summary>
    ''' ユーザー用　処理モジュール開始情報登録処理
    ''' </summary>
    ''' <param name="procName">処理モジュール名</param>
    ''' <remarks>
    ''' 通常呼び出しでの処理要素の開始トレースを行う
    ''' </remarks>
    Sub ZZEnt(ByRef procName As String)
        PVTmoduleName(PVTstackPoint) = Trim$(procName) & " In "
        ShiftPoint()
        ' ZZEnt echoes to the event log list under GBL_EventLog1, while ZZStart uses GBL_EventLog.
        If GBL_EventLog1 Then
            EventLog.List1.Items.Add((procName))
        End If

    End Sub

    ''' <summary>
    ''' ユーザー用　経過時間付きメッセージ登録処理
    ''' </summary>
    ''' <param name="mode">区分（未使用）</param>
    ''' <param name="msg">メッセージ</param>
    ''' <remarks>
    ''' 午前0時からの経過秒数を付けてトレースする
    ''' </remarks>
    Sub ZZTimerMsg(ByRef mode As Integer, ByRef msg As String)
        PVTmoduleName(PVTstackPoint) = Trim$(msg) & " " & Format(DateAndTime.Timer, "0.000")
        ShiftPoint()
    End Sub

    ''' <summary>
    ''' スタックトレース最終出力処理
    ''' </summary>
    ''' <remarks>
    ''' スタックの状況に合せて呼び出し順にトレースする
    ''' 現在はメッセージ表示で対応
    ''' </remarks>
    Sub TraceBack()
        Dim er As String
        'アプリケーション側エラー処理にて使用
        er = "エラー番号は(" & Err.Number & ")  " & Err.Description & vbCr
        ' Err is read here, so this belongs in an error handler while Err still holds the failure.
        PopupDialog(er)
    End Sub
#End Region

#Region "内部処理"

    ''' <summary>
    ''' クラス初期化処理
    ''' </summary>
    ''' <remarks>
    ''' 宣言初期値では初期化されないため（注意）
    ''' </remarks>
    Private Sub Class_Initialize()
        PVTstackPoint = 0
        PVTCircleFlag = False
    End Sub

    ''' <summary>コンストラクタ</summary>
    Public Sub New()
        MyBase.New()
        Class_Initialize()
    End Sub

    ''' <summary>
    ''' スタック内容表示処理
    ''' </summary>
    ''' <param name="errorMes"></param>
    ''' <remarks>
    ''' エラーが発生したとき、ランタイムエラーにであった時、呼び出される
    ''' 処理モジュールのスタックの内容 を表示する　
    ''' </remarks>
    Private Sub PopupDialog(ByRef errorMes As String)
        Dim outMes As String
        Dim pointer As Short
        outMes = errorMes

        ' After a wrap, all eleven slots are listed newest first; with the pointer at 2, the order
        ' is 1, 0, 10, 9 and so on down to 2.
        If (PVTCircleFlag) Then
            Dim i As Short = PVTstackPoint - 1
            Dim j As Short = DEBUG_STACK_SIZE
            Do While (j >= 0)
                If (i < 0) Then
                    i = DEBUG_STACK_SIZE
                End If
                outMes = outMes & PVTmoduleName(i) & vbCr
                i = i - 1
                j = j - 1
            Loop
        Else
            ' Before any wrap, only the slots below the pointer have been written, and they are
            ' listed newest first.
            For pointer = PVTstackPoint - 1 To 0 Step -1
                outMes = outMes & PVTmoduleName(pointer) & vbCr
            Next
        End If

        MsgBox(outMes, MsgBoxStyle.Critical, My.Application.Info.ProductName & " 異常終了")

        ' Resetting after display means the next report starts from an empty trace.
        For pointer = 0 To DEBUG_STACK_SIZE
            PVTmoduleName(pointer) = " "
        Next pointer
        PVTstackPoint = 0
        PVTCircleFlag = False
    End Sub

    ''' <summary> 
    ''' スタックポインタ制御処理
    ''' </summary>
    ''' <remarks>
    ''' スタックポインタがスタックのサイズを越えなければポインタのみ移動
    ''' スタックのサイズを越えていれば、  PVTCircleFlagをセットし
    ''' スタックポインタを0にセットする
    ''' </remarks>
    Private Sub ShiftPoint()
        PVTstackPoint = PVTstackPoint + 1
        ' After index 10 the pointer returns to 0, and the wrap flag stays set until PopupDialog
        ' clears it.
        If PVTstackPoint > DEBUG_STACK_SIZE Then
            PVTstackPoint = 0
            PVTCircleFlag = True
        End If
    End Sub

#End Region
End Class
#End Region
