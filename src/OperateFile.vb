' Provides file helpers for the program. CopyFileError turns a Windows error number from a failed
' copy into a Japanese message naming the drive or file involved, and always raises it as a VB
' error offset from -990000. DeletePath removes a single file with a recognised extension or a
' whole folder tree and reports 0 or 8, while MasterFolderCopy creates a destination folder and
' copies a source tree into it. Both bracket their work with AppMain.GBLDebugTrace entry and exit
' calls.
Option Strict Off
Option Explicit On
Imports System.IO
Imports VB = Microsoft.VisualBasic

Module OperateFile


    Public Const NOERROR As Short = 0
    Public Const MAX_PATH As Short = 260
    '   CSIDL （Constant Special Item ID List） - shlobj.h
    'システム定義フォルダ
    Public Const CSIDL_DESKTOP As Integer = &H0
    ''' <summary>
    ''' The values follow the shell's CSIDL numbering, so each can be handed unchanged to a shell
    ''' call expecting a CSIDL.
    ''' </summary>
    Public Const CSIDL_INTERNET As Integer = &H1
    Public Const CSIDL_PROGRAMS As Integer = &H2
    Public Const CSIDL_CONTROLS As Integer = &H3
    Public Const CSIDL_PRINTERS As Integer = &H4
    Public Const CSIDL_PERSONAL As Integer = &H5
    Public Const CSIDL_FAVORITES As Integer = &H6
    Public Const CSIDL_STARTUP As Integer = &H7
    Public Const CSIDL_RECENT As Integer = &H8
    Public Const CSIDL_SENDTO As Integer = &H9
    Public Const CSIDL_BITBUCKET As Integer = &HA
    Public Const CSIDL_STARTMENU As Integer = &HB
    Public Const CSIDL_DESKTOPDIRECTORY As Integer = &H10
    Public Const CSIDL_DRIVES As Integer = &H11
    Public Const CSIDL_NETWORK As Integer = &H12
    Public Const CSIDL_NETHOOD As Integer = &H13
    Public Const CSIDL_FONTS As Integer = &H14
    Public Const CSIDL_TEMPLATES As Integer = &H15
    Public Const CSIDL_COMMON_STARTMENU As Integer = &H16
    Public Const CSIDL_COMMON_PROGRAMS As Integer = &H17
    Public Const CSIDL_COMMON_STARTUP As Integer = &H18
    Public Const CSIDL_COMMON_DESKTOPDIRECTORY As Integer = &H19
    Public Const CSIDL_APPDATA As Integer = &H1A
    Public Const CSIDL_PRINTHOOD As Integer = &H1B
    Public Const CSIDL_LOCAL_APPDATA As Integer = &H1C
    Public Const CSIDL_ALTSTARTUP As Integer = &H1D
    Public Const CSIDL_COMMON_ALTSTARTUP As Integer = &H1E
    Public Const CSIDL_COMMON_FAVORITES As Integer = &H1F
    Public Const CSIDL_INTERNET_CACHE As Integer = &H20
    Public Const CSIDL_COOKIES As Integer = &H21
    Public Const CSIDL_HISTORY As Integer = &H22
    Public Const CSIDL_COMMON_APPDATA As Integer = &H23
    Public Const CSIDL_WINDOWS As Integer = &H24
    Public Const CSIDL_SYSTEM As Integer = &H25
    Public Const CSIDL_PROGRAM_FILES As Integer = &H26
    Public Const CSIDL_MYPICTURES As Integer = &H27
    Public Const CSIDL_PROFILE As Integer = &H28
    Public Const CSIDL_SYSTEMX86 As Integer = &H29
    Public Const CSIDL_PROGRAM_FILESX86 As Integer = &H2A
    Public Const CSIDL_PROGRAM_FILES_COMMON As Integer = &H2B
    Public Const CSIDL_PROGRAM_FILES_COMMONX86 As Integer = &H2C
    Public Const CSIDL_COMMON_TEMPLATES As Integer = &H2D
    Public Const CSIDL_COMMON_DOCUMENTS As Integer = &H2E
    Public Const CSIDL_COMMON_ADMINTOOLS As Integer = &H2F
    Public Const CSIDL_ADMINTOOLS As Integer = &H30
    Public Const CSIDL_CONNECTIONS As Integer = &H31



    '========================================================================================
    '   機能：  ファイルコピー関数のエラーを直接設定する
    '
    '   入力：  none
    '
    '   返値：  none
    '               Err.Number    -990000 - errno を返す
    '               Err.Source     関数名
    '               Err.Description - メッセージテキスト
    '
    '========================================================================================

    Public Sub CopyFileError(ByRef errno As Integer, ByRef FROMFILENAME As String, ByRef TOFILENAME As String, ByRef Source As String)
        '機能 : ファイルコピーエラーを表示する
        '引数 : errno     (I/P)Integer   ：エラーNo
        '       FROMFRNAME(I/P)
        '       TOFILENAME(I/P)
        '       SOURCE    (I/P)String    ：呼出元
        '備考 :

        Dim strMsg As String

        ' The case numbers are Win32 system error codes; messages about a drive show only its
        ' letter, taken from the first character of the relevant path.
        Select Case errno
            Case 82
                strMsg = TOFILENAME + vbCr + "が、作成できません。"
            Case 1393
                ' StrConv with Wide makes the drive letter full-width: a path starting "D:\" gives
                ' "Ｄ" before the message.
                strMsg = StrConv(Left(FROMFILENAME, 1), VbStrConv.Wide) + "ドライブは、ディスクが壊れていて読み込めません。"
            Case 1392
                strMsg = FROMFILENAME + vbCr + "は、ファイルが壊れていて読み込めません。"
            Case 112
                strMsg = StrConv(Left(TOFILENAME, 1), VbStrConv.Wide) + "ドライブは、空き容量がありません。"
            Case 29
                strMsg = StrConv(Left(TOFILENAME, 1), VbStrConv.Wide) + "ドライブは、書き込めません。"
            Case 19
                strMsg = StrConv(Left(TOFILENAME, 1), VbStrConv.Wide) + "ドライブは、書き込み禁止になっていて書き込めません。"
            Case 21
                ' For a not-ready drive, the source path is tested with ExistFile; when it is
                ' found the destination drive is named, otherwise the source drive.
                If ExistFile(FROMFILENAME, 32) Then
                    strMsg = StrConv(Left(TOFILENAME, 1), VbStrConv.Wide) + "ドライブは、準備されていません。"
                Else
                    strMsg = StrConv(Left(FROMFILENAME, 1), VbStrConv.Wide) + "ドライブは、準備されていません。"
                End If
            Case Else
                strMsg = "ファイル操作中のエラーです。" + vbCr + "（" + TOFILENAME + "）"
        End Select

        '未処理エラーをスロー
        Err.Clear()

        ' Raising -990000 - errno lets a handler recover the code: errno 112 becomes Err.Number
        ' -990112, and -990000 - Err.Number gives 112 back. Err.Clear beforehand drops any earlier
        ' error state.
        Err.Raise(-990000 - errno, Source, strMsg)

    End Sub


    ''' <summary>
    ''' Returns 0 when the path was deleted or nothing matched it, and 8 when any runtime error
    ''' reached the handler.
    ''' </summary>
    Public Function DeletePath(ByRef a_DirName As String) As Short
        '機能:ファイル/フォルダの完全削除
        '引数 : a_DirName   I  削除パス
        '返値: 0   (正常終了)
        '      8   (異常終了)
        '備考:

        Dim RtnCode As Short
        Dim fulPath As String
        Dim strPath As String


        DeletePath = 0

        ' デバッグトレース
        AppMain.GBLDebugTrace.ZZEnt("DeletePath")

        RtnCode = 0
        On Error GoTo ErrorHandler

        '記号が含まれていれば除く
        If VB.Right(a_DirName, 1) = "\" Then
            ' A trailing backslash is removed, so "D:\Work\" becomes "D:\Work" and the end-of-name
            ' tests below see the last name component.
            fulPath = VB.Left(a_DirName, Len(a_DirName) - 1)
        Else
            fulPath = a_DirName
        End If

        '前処理
        If (UCase(VB.Left(VB.Right(fulPath, 4), 3)) = ".IP") _
            Or (UCase(VB.Left(VB.Right(fulPath, 6), 3)) = ".IP") _
            Or (UCase(VB.Left(VB.Right(fulPath, 6), 3)) = ".AP") Then

            ' Taken when, ignoring case, the name ends in ".IP" plus one character or ".IP"/".AP"
            ' plus three: "A.IP5" has last four ".IP5", whose first three are ".IP". The file is
            ' killed only if Dir finds it; any other path is treated as a folder and deleted with
            ' all its contents.
            strPath = fulPath

            'ファイルサーチ
            If FileSystem.Dir(strPath) <> "" Then
                'ファイル削除
                FileSystem.Kill(strPath)
            End If

        Else
            'パスサーチ
            If FileSystem.Dir(fulPath, _
                FileAttribute.Directory _
                Or FileAttribute.Hidden) <> "" Then


                '削除パスを含む配下フォルダ/ファイルの完全削除
                FileIO.FileSystem.DeleteDirectory(fulPath, FileIO.DeleteDirectoryOption.DeleteAllContents)


            End If

        End If


        ' デバッグトレース
        AppMain.GBLDebugTrace.ZZExit("DeletePath")


        DeletePath = RtnCode
        Exit Function

ErrorHandler:
        ' Any error raised by Dir, Kill or DeleteDirectory lands here and yields 8; the exit trace
        ' call is not reached on this path.
        If Err.Number <> 0 Then
            DeletePath = 8
            Exit Function
        End If
    End Function

    ''' <summary>
    ''' The return type is not declared, so it is Object, set to 0; with no error handler, a failure
    ''' in MkDir or CopyDirectory goes to the caller and skips the exit trace.
    ''' </summary>
    Public Function MasterFolderCopy(ByRef FMoto As String, ByRef FSaki As String)
        '機能:フォルダコピー
        '引数 : FMoto   I 元フォルダ
        '       FSaki   I コピー先フォルダ
        '返値: 0
        '備考:

        ' デバッグトレース
        AppMain.GBLDebugTrace.ZZEnt("MasterFolderCopy")

        MasterFolderCopy = 0

        Dim prePath As String

        prePath = FSaki    'バックアップフォルダ作成
        FileSystem.MkDir(prePath)

        FileIO.FileSystem.CopyDirectory(FMoto, FSaki, True)

        ' デバッグトレース
        AppMain.GBLDebugTrace.ZZExit("MasterFolderCopy")


    End Function

End Module
