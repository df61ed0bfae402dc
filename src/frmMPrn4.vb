' Shows progress and runs a report job as printing, preview or PDF output, chosen by
' PVTPrintStatus. The first Activated event calls FormActivated, which checks the printer, sets
' the label text, runs MPrn4_PrnInitialize and then MPrn4_ExecPrint, closes the form, and passes
' the result to gDispPreviewOrPDF. The Cancel button only sets PVTCancelFlag. Code that is
' printing reads that flag through ChkCancel. Callers are expected to call FormLoad and
' SetPrintStatus before the form is activated.
Option Strict Off
Option Explicit On
Friend Class frmMPrn4
	Inherits System.Windows.Forms.Form
	'
	'   機能：印刷中 フォーム
	'
	'   引数：
	'       超電導
	'       ユニット形
	'       氷蓄熱
	'       熱源水－熱源空調
	'       熱源水－熱源冷凍機
	'
	'   機能説明：上記、計算書印刷を行う為の進捗状況を表示する
	'
	Private PVTCancelFlag As Boolean '印刷キャンセルフラグ

    ''' <summary>
    ''' フォームアクティベートイベントでの処理回数
    ''' </summary>
    Private FrmActivateFlag As Short
	''' <summary>
	''' 1 means preview, 2 means PDF, and any other value means printing. It is set by
	''' SetPrintStatus and passed to the printer check and to gDispPreviewOrPDF.
	''' </summary>
	Private PVTPrintStatus As Short

	Private PVT_IsExecActivated As Boolean ' Activatedイベントハンドラ内の処理済みフラグ

    '印刷・PDF・プレビューのフラグ(PVTPrintStatus)
    '
    'PrintSub.bas の gDispPreviewOrPDF で使用

    Dim PVT_FrmPreview As Object
	
	
    ''' <summary>
    ''' Returns the preview object that FormLoad resets to Nothing and that FormActivated passes to
    ''' gDispPreviewOrPDF.
    ''' </summary>
    Public Function goGetFormPreview() As Object
        goGetFormPreview = PVT_FrmPreview

    End Function
	
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		Dim PSTAT As Short
		AppMain.GBLDebugTrace.ZZStart("frmMPrn4:Command1_Click")
		'印刷キャンセル
		If PVTPrintStatus = 1 Then
			PSTAT = MsgBox(" " & "プレビューを中断してもよいですか", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, Me.Text)
		ElseIf PVTPrintStatus = 2 Then 
            PSTAT = MsgBox(" " & "PDF出力を中断してもよいですか", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, Me.Text)
        Else
			PSTAT = MsgBox(" " & "印刷を中断してもよいですか", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, Me.Text)
		End If
		' Only OK sets the flag, and nothing here clears it again; FormLoad does that. The job
		' stops only when the printing code next polls ChkCancel.
		If PSTAT = MsgBoxResult.Ok Then
			
			PVTCancelFlag = True 'キャンセルフラグON
			
		End If
	End Sub
	
	'-------------------------------------------------------------------------------
	' 機能      : フォームアクティブイベント
	'-------------------------------------------------------------------------------
	Public Sub FormActivated()

		Dim PceRptSts As Short
		Dim ERRMSG As String

        On Error GoTo FormActivated_Err

        AppMain.GBLDebugTrace.ZZStart("frmMPrn4:Form_Activate")
        '初回表示時のみ起動時処理
        If FrmActivateFlag = 0 Then

            'レポート出力の初期確認()
            PceRptSts = AppMain.GBLCoRep.ISEC_CoPrinterReadyCheck(PVTPrintStatus)
            ' Any nonzero status counts as True, so the form closes without printing anything.
            If PceRptSts Then
                Me.Close()
                Exit Sub
            End If

            ' Set before the long steps so a later call skips this startup block.
            FrmActivateFlag = 1
            Me.Label1.Text = "印刷中です"
            '印刷中メッセージ表示
            If PVTPrintStatus = 1 Then
                Me.Label1.Text = "プレビュー準備中です"
            ElseIf PVTPrintStatus = 2 Then
                Me.Label1.Text = "PDF出力中です"
            End If
            Me.ProgressBar1.Value = 0

            'プログレスバーを表示する
            Me.Refresh()

            '印刷パラメータの設定処理
            PceRptSts = MPrn4_PrnInitialize()
            ' Statuses above 4, and from 0 to 4, simply continue. A negative status jumps to the
            ' error handler only when ISEC_CoReport_CHKERR returns True.
            Select Case PceRptSts
                Case Is > 4                 '印刷指示書のある場合
                Case Is < 0                 'レポート出力エラー
                    If AppMain.GBLCoRep.ISEC_CoReport_CHKERR() Then GoTo FormActivated_Err
            End Select

            '印刷実行処理
            PceRptSts = MPrn4_ExecPrint()
            Select Case PceRptSts
                Case Is > 4                 '印刷指示書のある場合
                Case Is < 0                 'レポート出力エラー
                    If AppMain.GBLCoRep.ISEC_CoReport_CHKERR() Then GoTo FormActivated_Err
            End Select

            '終了処理
            Me.Close()

        End If

        'プレビュー/PDF
        If gblAce.GBL_OldStyle Then
            Call gDispPreviewOrPDF(PceRptSts, PVTPrintStatus, MPrn4.GetPVTTempFile(), PVT_FrmPreview, "SOLDEVO-ACE 令和３年版 ユニット形空気調和機 空気線図表(様式12)", Me.Text)
        Else
            Call gDispPreviewOrPDF(PceRptSts, PVTPrintStatus, MPrn4.GetPVTTempFile(), PVT_FrmPreview, "SOLDEVO-ACE 令和３年版 ユニット形空気調和機 空気線図表(様式 機-022-2～機-022-3・機-025-2)", Me.Text)
        End If

        Exit Sub

' Reports the error, ends the report session, closes any open files and closes the form.
FormActivated_Err: 
        ERRMSG = "印刷中にエラーが生じました" & vbCr
        ERRMSG = ERRMSG & Err.Description & "(" & Err.Number & ")" & vbCr
        Call MsgBox(ERRMSG & vbCr & "印刷を中止します",  _
                MsgBoxStyle.Critical, My.Application.Info.ProductName)

        'レポートの終了処理
        AppMain.GBLCoRep.ISEC_ExceptionTerm(0)
        ' With no arguments, FileClose closes every file opened through FileOpen.
        FileClose()
        Me.Close()
	End Sub
	
	'-------------------------------------------------------------------------------
	' 機能      : キャンセルされたかのチェック用
	'
	' 機能説明  : 印刷中の他クラスからのキャンセルチェックフラグを参照可能にする
	'-------------------------------------------------------------------------------
	Public Function ChkCancel() As Boolean
		
		AppMain.GBLDebugTrace.ZZEnt("ChkCancel")
		' Processes pending messages so that a Cancel click can be handled during a long print
		' loop.
		System.Windows.Forms.Application.DoEvents()
		ChkCancel = PVTCancelFlag
		
		AppMain.GBLDebugTrace.ZZExit("ChkCancel")
		
	End Function
	
	''' <summary>
	''' Resets the per-run state so that the next activation runs the startup block again.
	''' </summary>
	Public Sub FormLoad()
		FrmActivateFlag = 0
		Call mInitCtrlArray()
		PVTCancelFlag = False
        PVT_FrmPreview = Nothing
    End Sub
	
	Public Sub SetPrintStatus(ByRef intPrint As Short)
		
		AppMain.GBLDebugTrace.ZZEnt("SetPrintStatus")
		PVTPrintStatus = intPrint
		
		AppMain.GBLDebugTrace.ZZExit("SetPrintStatus")
		
	End Sub
	
	''' <summary>
	''' Lets callers read or reset the guard that limits FormActivated to one run.
	''' </summary>
	Public Property gblsExecActivated() As Boolean
		Get
			gblsExecActivated = PVT_IsExecActivated
		End Get
		Set(ByVal value As Boolean)
			PVT_IsExecActivated = value
		End Set
	End Property
	
	Private Sub frmMPrn4_Activated(ByVal EventSender As System.Object, ByVal EventArgs As System.EventArgs) Handles Me.Activated
		
		' Activated fires each time the form regains focus, so this guard keeps the print job from
		' running more than once.
		If Not PVT_IsExecActivated Then
			PVT_IsExecActivated = True
			
			Call Me.FormActivated()
		End If
		
	End Sub
	
	Private Sub mInitCtrlArray()
		
		AppMain.GBLDebugTrace.ZZEnt("mInitCtrlArray")
		' Fills lblKeitou indexes 0 and 1 with the individually declared labels so that code can
		' reach them by index.
		lblKeitou(0) = _lblKeitou_0
		lblKeitou(1) = _lblKeitou_1
		
		AppMain.GBLDebugTrace.ZZExit("mInitCtrlArray")
		
	End Sub
End Class
