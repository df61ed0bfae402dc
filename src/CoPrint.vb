' Sends circle drawing, landscape margin conversion and grid-shaped list printing to GBLCoRep,
' with each routine bracketed by GBLDebugTrace entry and exit calls. PrintListBuffer allocates a
' list buffer in WorkBuffer(0), fills it cell by cell and prints it, stopping at the first nonzero
' return.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Module CoPrint
	
	Public Sub DrawCIRCLE(ByRef X As Integer, ByRef Y As Integer, ByRef R As Integer)
		GBLDebugTrace.ZZEnt("DrawCIRCLE")
		
		Dim StartX As Integer
		Dim StartY As Integer
		Dim EndX As Integer
		Dim EndY As Integer
		
		GBLCoRep.ISEC_CoSetLine(0, 10, 0)
		GBLCoRep.ISEC_CoSetPattern(1, 0)
		' The circle is passed as its bounding box, so X=50, Y=40, R=10 gives corners (40,30) and
		' (60,50).
		StartX = X - R
		StartY = Y - R
		EndX = X + R
		EndY = Y + R
		GBLCoRep.ISEC_CoPrintCircle(StartX, StartY, EndX, EndY, 0)
		GBLDebugTrace.ZZExit("DrawCIRCLE")
	End Sub
	
	Public Sub GetLandscapeMargin(ByRef Top As Short, ByRef Left As Short, ByRef comx As Integer, ByRef comy As Integer)
		'UPGRADE_WARNING: オブジェクト protect_kf_h の既定プロパティが解決されました。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
		'UPGRADE_WARNING: オブジェクト protect_ky_w の既定プロパティが解決されました。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
		On Error GoTo GetLandscapeMargin_Err
		
		GBLDebugTrace.ZZEnt("GetLandscapeMargin")
		' For example, protect_kf_h=5000, protect_ky_w=10 and Top=5 give 5000-1500=3500; negative
		' results are clamped to 0.
		comx = FormUtilityWinFromFM.protect_kf_h - (FormUtilityWinFromFM.protect_ky_w + Top) * 100
		If comx < 0 Then
			comx = 0
		End If
GetLandscapeMargin_Resume: 
		comy = Left * 100
		GBLDebugTrace.ZZExit("GetLandscapeMargin")
		Exit Sub
		
' If the computation raises an error, comx falls back to Top*100 and execution rejoins the normal
' path so comy is still set.
GetLandscapeMargin_Err: 
		'横（縦）だったらなんとかすんだんだろうが、半端な座標がかけないので無理ｍ(-_-)ｍ
		comx = Top * 100
		Resume GetLandscapeMargin_Resume
	End Sub
	
	Public Function PrintListBuffer(ByRef fieldname As String, ByRef FieldValue() As String, ByRef FieldX As Short, ByRef FieldY As Short, ByRef FieldSize As Short) As Object
		GBLDebugTrace.ZZEnt("PrintListBuffer")
		
		Dim ret As Integer
		Dim fx, fy As Short
		Dim prt As String
		'UPGRADE_WARNING: 配列 WorkBuffer の下限が 1 から 0 に変更されました。 クリックしてその他の情報を取得してください。
		ret = GBLCoRep.ISEC_CoAllocListBuffer(fieldname, WorkBuffer(0))
		If ret <> 0 Then
			MsgBox("CoAllocListBuffer失敗 " & fieldname & " (ret:" & ret & ")", , My.Application.Info.ProductName)
			GoTo PrintListBuffer_Exit
		End If
		For fy = 0 To FieldY - 1
			For fx = 0 To FieldX - 1
				' FieldValue is a flat row-major grid, so FieldX=3, fx=1, fy=2 reads index 7; each
				' value is space-padded to FieldSize by the width KlenB reports.
				prt = FieldValue(fx + (fy * FieldX)) & Space(FieldSize - KlenB(FieldValue(fx + (fy * FieldX))))
				' List cells are addressed 1-based, hence fx+1 and fy+1.
				ret = GBLCoRep.ISEC_CoSetListData((fx + 1), (fy + 1), FieldSize, prt, WorkBuffer(0))
				If ret <> 0 Then
					MsgBox("GBLCoRep.ISEC_CoSetListData失敗 (" & fx + 1 & "," & fy + 1 & ")  " & fieldname & "/" & prt & " (ret:" & ret & ")", , My.Application.Info.ProductName)
					GoTo PrintListBuffer_Exit
				End If
			Next 
		Next 
		ret = GBLCoRep.ISEC_CoPrintListBuffer(WorkBuffer(0))
		If ret <> 0 Then
			MsgBox("GBLCoRep.ISEC_CoPrintListBuffer失敗  " & fieldname & " (ret:" & ret & ")", , My.Application.Info.ProductName)
			GoTo PrintListBuffer_Exit
		End If
' The return value is the last ret, which is 0 only when allocation, every cell and printing all
' succeeded.
PrintListBuffer_Exit: 
		PrintListBuffer = ret
		GBLDebugTrace.ZZExit("PrintListBuffer")
	End Function
End Module
