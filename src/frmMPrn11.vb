' Runs one print, preview or PDF job on a progress dialog the first time the form is activated.
' The caller sets the mode with SetPrintStatus and calls FormLoad before showing the form. The
' Activated handler then runs FormActivated once. FormActivated checks the printer, calls
' MPrn11_PrnInitialize and MPrn11_ExecPrint, closes the form and passes the last result to
' gDispPreviewOrPDF. The cancel button only sets PVTCancelFlag, and the job reads that flag
' through ChkCancel.
Option Strict Off
Option Explicit On
Friend Class frmMPrn11
	
	Public lblKeitou(1) As System.Windows.Forms.Label
	
	'印刷キャンセルフラグ
	Dim PVTCancelFlag As Boolean

    Dim FrmActivateFlag As Short
	'印刷状態
	Dim PVTPrintStatus As Short
	
	' FormActivateの2回実行対策
	Dim PVT_IsExecActivated As Boolean
	
	'プレビュー画面
	Dim PVT_FrmPreview As Object

	Public Function goGetFormPreview() As Object
		goGetFormPreview = PVT_FrmPreview
	End Function
	
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		
		Dim ret As Short
		
		GBLDebugTrace.ZZStart("frmMPrn11:Command1_Click")
		
		' The mode codes match the label text in FormActivated: 1 is preview, 2 is PDF, and any
		' other value is printing.
		If (PVTPrintStatus = 1) Then
			ret = MsgBox(" プレビューを中断してもよいですか", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, Me.Text)
		ElseIf (PVTPrintStatus = 2) Then 
			ret = MsgBox(" PDF出力を中断してもよいですか", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, Me.Text)
		Else 
			ret = MsgBox(" 印刷を中断してもよいですか", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, Me.Text)
		End If
		
		' Answering Cancel leaves the flag as it is, so the job keeps running.
		If ret = MsgBoxResult.Ok Then
			PVTCancelFlag = True
		End If
		
	End Sub
	
	
    Public Sub FormActivated()
        Dim intRet As Short
        Dim MsgText As String

        On Error GoTo ErrorHandler

        GBLDebugTrace.ZZStart("frmMPrn11:Form_Activate")
		
		If FrmActivateFlag = False Then
			
			' プリンタのチェック
			intRet = GBLCoRep.ISEC_CoPrinterReadyCheck(PVTPrintStatus)
			' A non-zero printer check result closes the dialog and returns before the preview
			' step runs.
			If intRet <> 0 Then
				Me.Close()
				Exit Sub
			End If
			
            FrmActivateFlag = 1
			Label1.Text = "印刷中です"
			If (PVTPrintStatus = 1) Then
				Label1.Text = "プレビュー準備中です"
			ElseIf (PVTPrintStatus = 2) Then 
				Label1.Text = "PDF出力中です"
			End If
			ProgressBar1.Value = 0
			Me.Refresh()
			
			intRet = MPrn11_PrnInitialize()
			' A result above 4, such as a cancellation, jumps to closing. A negative result goes
			' to the error handler only when CHKERR confirms an error; otherwise the next step
			' still runs.
			If intRet > 4 Then GoTo PrintEnd 'キャンセルなど
			If intRet < 0 Then
				If GBLCoRep.ISEC_CoReport_CHKERR() = True Then
					GoTo ErrorHandler
				End If
			End If
			
			intRet = MPrn11_ExecPrint()
			If intRet > 4 Then GoTo PrintEnd 'キャンセルなど
			If intRet < 0 Then
				If GBLCoRep.ISEC_CoReport_CHKERR() = True Then
					GoTo ErrorHandler
				End If
			End If
PrintEnd: 
			' After the close, execution falls through to gDispPreviewOrPDF, which receives intRet
			' from the last step that ran.
			Me.Close()
			
		End If
		
		'プレビュー処理
        PrintSub.gDispPreviewOrPDF(intRet, PVTPrintStatus, MPrn11.GetPVTTempFile, PVT_FrmPreview, "SOLDEVO-ACE 令和３年版 ダブルコイル空調システム 空気線図表(様式 機-023-2)", Me.Text)

        Exit Sub
ErrorHandler:

        MsgText = "印刷中にエラーが生じました" & vbCr
        MsgText = MsgText & Err.Description & "(" & Err.Number & ")" & vbCr
        MsgBox(MsgText & vbCr & "印刷を中止します", MsgBoxStyle.Critical, My.Application.Info.ProductName)

        GBLCoRep.ISEC_ExceptionTerm(0)
        FileClose()

        Me.Close()
    End Sub
	
	Function ChkCancel() As Boolean
		
		GBLDebugTrace.ZZEnt("ChkCancel")
		
		' DoEvents lets a pending Command1 click be handled during the job's busy loop, so the
		' flag can change between calls.
		System.Windows.Forms.Application.DoEvents()
		
		ChkCancel = PVTCancelFlag
		
		GBLDebugTrace.ZZExit("ChkCancel")
		
	End Function
	
	Public Sub FormLoad()
		
		'初期化
		FrmActivateFlag = False
		Call mInitCtrlArray()
		PVTCancelFlag = False
		PVT_FrmPreview = Nothing
		
	End Sub
	
	Sub SetPrintStatus(ByRef intPrint As Short)
		
		GBLDebugTrace.ZZEnt("SetPrintStatus")
		
		PVTPrintStatus = intPrint
		
		GBLDebugTrace.ZZExit("SetPrintStatus")
		
	End Sub

    ''''グローバル変数代替プロパティ
    Property gblsExecActivated() As Boolean
        Get
            gblsExecActivated = PVT_IsExecActivated
        End Get
        Set(ByVal Value As Boolean)
            PVT_IsExecActivated = Value
        End Set
    End Property
 
	Private Sub frmMPrn11_Activated(ByVal EventSender As System.Object, ByVal EventArgs As System.EventArgs) Handles MyBase.Activated
		' Activated can fire more than once, and this flag limits the job to the first activation.
		If Not PVT_IsExecActivated Then
			PVT_IsExecActivated = True
			Call FormActivated()
		End If
	End Sub
	
	Private Sub mInitCtrlArray()
		
		GBLDebugTrace.ZZEnt("mInitCtrlArray")
		
		' FormLoad calls this, so the public lblKeitou array is filled from the two designer
		' labels before use.
		lblKeitou(0) = _lblKeitou_0
		lblKeitou(1) = _lblKeitou_1
		
		GBLDebugTrace.ZZExit("mInitCtrlArray")
		
	End Sub
End Class
