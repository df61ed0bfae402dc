Option Strict Off
Option Explicit On
''' <summary>
''' 横向き帳票の余白計算（CoPrint.GetLandscapeMargin）が読む値。protect_kf_h は用紙（A4）の長辺 297mm を
''' 0.01mm 単位で、protect_ky_w は帳票の長さ 276mm を mm 単位で表す。横向きのＸ方向オフセットは
''' (297 - 276 - 上余白) mm、つまり帳票のヘッダ側の端が用紙の端から上余白だけ内側になる（縦向きの帳票と同じ）。
''' </summary>
Module FormUtilityWinFromFM
	Public protect_kf_h As Object = 29700
	Public protect_ky_w As Object = 276
End Module
