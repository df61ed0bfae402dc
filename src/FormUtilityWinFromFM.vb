Option Strict Off
Option Explicit On
''' <summary>
''' 横向き帳票の余白計算（CoPrint.GetLandscapeMargin）が読む値。設定する処理はなく、未設定のままでは
''' 横向きのＸ方向オフセットは 0 になる。
''' </summary>
Module FormUtilityWinFromFM
	Public protect_kf_h As Object
	Public protect_ky_w As Object
End Module
