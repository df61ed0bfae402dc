Option Strict Off
Option Explicit On
''' <summary>
''' 帳票出力（COReportClass）の結果コード用作業域。各呼出し元は WorkBuffer(0) を wrk として渡す。
''' </summary>
Module VB_v4x
	Public WorkBuffer(0) As Integer
End Module
