' Shows a progress dialog for one report job sent to the printer, a preview or a PDF, and lets the
' user cancel it. SetPrintStatus stores the output mode that FormActivated later reads, and
' FormLoad resets the flags. On the form's first activation, FormActivated checks the printer,
' runs MPrn13's initialize and print steps, closes the form and passes the result to
' gDispPreviewOrPDF. ChkCancel processes pending window messages, so a click on Command1 can set
' the shared cancel flag before ChkCancel returns it.
Option Strict Off
Option Explicit On

Imports FarPoint.Win.Spread
Imports System.Drawing.Printing
Imports CASTCommon
Friend Class frmMPrn13
	Inherits System.Windows.Forms.Form
	
	'Print Cancel Flag
	Private PVTCancelFlag As Boolean
	
	'Frm Initialize Flg(0:Nothing 1:Initialized 2:Activate Process Complete)
	Private FrmActivateFlag As Short
	
	'To Print, To PDF, To Preview
	Private PVTPrintStatus As Short
	''' <summary>
	''' Output mode codes stored in PVTPrintStatus.
	''' </summary>
	Private Const PRINT_TO_PRINTER As Short = 0
	Private Const PRINT_TO_PREVIEW As Short = 1
	Private Const PRINT_TO_PDF As Short = 2
	
	'Form Show Flg
	Private PVT_IsExecActivated As Boolean
	
	'Preview Form Object
	Private PVT_FrmPreview As Object
	
	
	Public lblKeitou(1) As Label
	
	Public Function goGetFormPreview() As Object
		
		goGetFormPreview = PVT_FrmPreview
		
	End Function
	
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        Const PROC_NAME As String = "frmMPrn11:Command1_Click"

        GBLDebugTrace.ZZStart(PROC_NAME)

        Dim intRet As Short

        ' Picks the confirmation text by mode; any value other than preview or PDF gets the print
        ' wording.
        If (PVTPrintStatus = PRINT_TO_PREVIEW) Then
            intRet = MsgBox(" プレビューを中断してもよいですか", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, Me.Text)
        ElseIf (PVTPrintStatus = PRINT_TO_PDF) Then
            intRet = MsgBox(" PDF出力を中断してもよいですか", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, Me.Text)
        Else
            intRet = MsgBox(" 印刷を中断してもよいですか", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, Me.Text)
        End If

		' Only OK sets the flag, and nothing in this form clears it except FormLoad.
		If (intRet = MsgBoxResult.Ok) Then PVTCancelFlag = True
		
	End Sub
	
	Public Sub FormActivated()
		
		On Error GoTo ErrHand
		
		Dim strMsg As String
		
		Const PROC_NAME As String = "frmMPrn13:Form_Activate"
        Dim intRtn As Short

        GBLDebugTrace.ZZStart(PROC_NAME)

        ' FrmActivateFlag is 0 only before the first pass, so the print job runs at most once.
        If FrmActivateFlag = 0 Then
            '初回のActivte
			
			'印刷可能かどうかチェック
            intRtn = GBLCoRep.ISEC_CoPrinterReadyCheck(PVTPrintStatus)
			' A nonzero readiness result closes the form and exits before gDispPreviewOrPDF runs.
			If intRtn <> 0 Then
				Me.Close()
				Exit Sub '印刷不能による終了
			End If
			
			'Activate Flg set
			FrmActivateFlag = 1
			
			'初期処理
			Label1.Text = "印刷中です"
			If PVTPrintStatus = PRINT_TO_PREVIEW Then
				Label1.Text = "プレビュー準備中です"
			ElseIf PVTPrintStatus = PRINT_TO_PDF Then 
				Label1.Text = "PDF出力中です"
			End If
			
			ProgressBar1.Value = 0
			Me.Refresh()
			
			'印刷処理実行
			intRtn = MPrn13.MPrn13_PrnInitialize()
			' Results above 4 skip straight to closing the form. Negative results go to the error
			' handler only when ISEC_CoReport_CHKERR returns True. Results from 0 to 4 continue.
			If intRtn > 4 Then
				GoTo Ending
			ElseIf intRtn < 0 Then 
				If GBLCoRep.ISEC_CoReport_CHKERR() Then GoTo ErrHand
			End If
			
			intRtn = MPrn13.MPrn13_ExecPrint()
			If intRtn > 4 Then
				GoTo Ending
            ElseIf intRtn < 0 Then
                If GBLCoRep.ISEC_CoReport_CHKERR() Then GoTo ErrHand
            End If

Ending:
			Me.Close()
        End If

        ' Receives the last return code, so the display step can tell whether the job stopped
        ' early.
        gDispPreviewOrPDF(intRtn, PVTPrintStatus, MPrn13.GetPVTTempFile(), PVT_FrmPreview, "SOLDEVO-ACE 令和３年版 デシカント空調システム 空気線図表(様式 機-024-1)", Me.Text)

        Exit Sub

' Shows the error text and number, then calls ISEC_ExceptionTerm and FileClose before the form
' closes.
ErrHand: 
		'エラー発生
		strMsg = "印刷中にエラーが生じました" & vbCr
		strMsg = strMsg & Err.Description & "(" & Err.Number & ")" & vbCr
		MsgBox(strMsg & vbCr & "印刷を中止します", MsgBoxStyle.Critical, My.Application.Info.ProductName)
		
		GBLCoRep.ISEC_ExceptionTerm(0)
		FileClose()
		Me.Close()
		
	End Sub
	
	Public Function ChkCancel() As Boolean
		
		Const PROC_NAME As String = "ChkCancel"
		
		GBLDebugTrace.ZZEnt(PROC_NAME)
		
		' Lets a click on the Cancel button run while the caller is busy in a loop.
		System.Windows.Forms.Application.DoEvents() 
		
		ChkCancel = PVTCancelFlag
		
		GBLDebugTrace.ZZExit(PROC_NAME)
		
	End Function
	
	Public Sub FormLoad()
		
		'Initialize Frm Active Flag
		FrmActivateFlag = 0
		
		'Initialize Control Array
		Call mInitCtrlArray()
		
		'Initialize Public Var
		PVTCancelFlag = False
		
		PVT_FrmPreview = Nothing
		
	End Sub
	
	Public Sub SetPrintStatus(ByRef intPrint As Short)
		
		Const PROC_NAME As String = "SetPrintStatus"
		
		GBLDebugTrace.ZZEnt(PROC_NAME)
		
		PVTPrintStatus = intPrint
		
		GBLDebugTrace.ZZExit(PROC_NAME)
		
	End Sub
	
	Public Property gblsExecActivated() As Boolean
		Get
			gblsExecActivated = PVT_IsExecActivated
		End Get
		Set(ByVal Value As Boolean)
			PVT_IsExecActivated = Value
		End Set
	End Property
	
	Private Sub frmMPrn13_Activated(ByVal EventSender As System.Object, ByVal EventArgs As System.EventArgs) Handles MyBase.Activated
		
		' Activated fires each time the form regains focus, so this flag stops FormActivated from
		' running more than once.
		If PVT_IsExecActivated = False Then
			PVT_IsExecActivated = True
			'初回のActivate
			FormActivated()
		End If
		
	End Sub
	
	Private Sub mInitCtrlArray()
		
		Const PROC_NAME As String = "mInitCtrlArray"
		
		GBLDebugTrace.ZZEnt(PROC_NAME)
		
		' Fills the lblKeitou array from the two designer labels.
		lblKeitou(0) = _lblKeitou_0
		lblKeitou(1) = _lblKeitou_1
		
		GBLDebugTrace.ZZExit(PROC_NAME)
		
	End Sub
End Class
