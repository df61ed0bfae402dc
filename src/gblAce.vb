''' <summary>
''' Global application state with no logic of its own. It holds the executable, working, system and
''' temporary directories, user temp and documents paths, a chain flag, pi and radian values, and
''' the project and system records with a second system record. It also holds the selected rooms
''' (indices 0 to 1000) with their count, two event-log switches and load and style flags. The room
''' selection form joins GBL_TMPD directly to a file name, so that value needs to end with a path
''' separator.
''' </summary>
Module gblAce
    Public GBL_CurrentDirectory As String               ' 実行ファイルのパス
    Public GBL_WorkingDirectory As String               ' "C:\PelmeVio\ACE11.0R3.5x\GBL"

    Public GBL_SYSD As String                           ' "C:\PelmeVio\ACE11.0R3.5x\SYSD"
    Public GBL_TMPD As String                           ' "C:\PelmeVio\ACE11.0R3.5x\GBL\TMP\"
    Public GBL_SYSB As String                           ' "C:\PelmeVio\ACE11.0R3.5x\GBL\SYSB"

    Public GBL_UserTempPath As String                    'ユーザーTempパス
    Public GBL_UserMyDocumentPath As String              'ユーザーマイドキュメントパス

    Public GBL_ProgramHomeDirectory As String           '11.0R2 2013/04/01 将来フォルダが変更になるかもしれないので

    Public GBL_CHAINFLAG As Short

    Public GBL_Pi As Double
    Public GBL_Rad As Double

    Public GBL_HouiKigou As String

    '物件データ用構造体               't = ファイル             '2006/06/28
    Public GBL_Bukken As typAce.Ace_BukkenInformRec

    '計項データ用構造体
    Public GBL_KEITOU As typAck.KeitouInformRec

    '計項データ用構造体
    Public GBL_KEITOU_SDUP As typAck.KeitouInformRec

    '選択された室の数
    Public GBL_SelRoomNum As Short
    '選択された室
    Public GBL_SELROOM(1000) As typAcselrom.SelRoomRec

    'ACE_JNLのイベント記録をログするか （共通）
    Public GBL_EventLog As Boolean
    'ACE_JNLのイベント記録をログするか （出荷状態）
    Public GBL_EventLog1 As Boolean

    'MECH変換用削除データ
    Public GBL_frmMUchiwakeLoadFlg As Boolean

    '周期計算書でＵ値等種類が多いのチェック
    Public GBL_OldStyle As Boolean

    '物件追加情報　2016/01/14 追加
    Public GBL_BukkenAdd As typAce.ACE_BukkenAddData

End Module
