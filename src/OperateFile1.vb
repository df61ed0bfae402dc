' Moves data files between a storage location and a work folder through a fixed temporary file
' named COMP.TMP. The _ToWork functions copy the source file to COMP.TMP inside the work folder
' and then call Compress.ExtendDataFile on that folder. The _ToData functions call
' Compress.CompressDataFile on the work folder first and copy its COMP.TMP to the destination
' path. A failed copy goes to OperateFile.CopyFileError, which raises an error, and no function
' assigns its Short result, so each returns 0.
Option Strict Off
Option Explicit On
Imports System
Imports VB = Microsoft.VisualBasic


Module OperateFile1

    '========================================================================================
    '   入力：  I/P     strMode     = "_NEW"    - 作業ワークに新アーキファイル作成
    '                               = ""        - 作業ワークに既存ファイル作成
    '           I/P     srcPath     = 元ファイルパス
    '           I/P     cpyPath     = コピー先パス
    '
    '   返値：  none
    '
    '========================================================================================
    Public Function CopyVer5Data_ToWork(ByRef strMode As String, ByRef srcPath As String, ByRef cpyPath As String) As Short

        Dim blnCopied As Boolean
        Dim sBukkenKanriBK As SOLDEVO_BukkenKanriManage

        ' Holds the current Gbl_SOLDEVO_Bukken so that, for modes other than "_NEW", it can be
        ' assigned back after the copy and expansion.
        sBukkenKanriBK = Gbl_SOLDEVO_Bukken

        ' CopyFileSimpleで、圧縮されたファイルが元のフォルダに書き出されてしまったため対処　2018/04/06
        Try
            FileIO.FileSystem.CopyFile(srcPath, cpyPath + "\COMP.TMP", True)
            blnCopied = True
        Catch ex As Exception
            blnCopied = False
        End Try

        If Not blnCopied Then
            ' CopyFileError raises, so on a failed copy neither the expansion nor the restore of
            ' the global below runs.
            Call OperateFile.CopyFileError(Err.LastDllError, srcPath, cpyPath + "\COMP.TMP", "CopyVer5Data_ToWork")     ' V20.0 ADD
        Else
            ' The folder is passed with a trailing backslash here, while CopyVer2Data_ToWork
            ' passes it without one.
            Call Compress.ExtendDataFile(cpyPath + "\")
        End If

        ' "_NEW" keeps whatever the global holds after expansion; any other mode, including "",
        ' puts the saved value back.
        If strMode = "_NEW" Then
        Else
            Gbl_SOLDEVO_Bukken = sBukkenKanriBK
        End If

    End Function


    '========================================================================================
    '   入力：  I/P     srcPath     = 作業ワーク内のI＆Pデータセットパス("\Work\AEMGRPH\UKETSUKE"など)
    '           I/P     cpyPath     = コピー先パス(保存機器の同じ工程内パス)
    '
    '   返値：  none
    '
    '========================================================================================
    Public Function CopyVer5Work_ToData(ByRef srcPath As String, ByRef cpyPath As String) As Short

        ' Compression runs first because the copy below reads COMP.TMP from srcPath.
        Call Compress.CompressDataFile(srcPath)

        Dim blnCopied As Boolean
        ' CompressDataFileで、展開前に、非圧縮で出力したテンポラリファイル(COMP.TMP)を圧縮ファイル（.IP5）に改名するため複写処理追加　2018/04/06
        Try
            ' cpyPath is a full file path here, not a folder, and an existing file there is
            ' overwritten.
            FileIO.FileSystem.CopyFile(srcPath + "\COMP.TMP", cpyPath, True)
            blnCopied = True
        Catch ex As Exception
            blnCopied = False
        End Try

        If Not blnCopied Then
            Call OperateFile.CopyFileError(Err.LastDllError, srcPath + "\COMP.TMP", cpyPath, "CopyVer5Work_ToData")     ' V20.0 ADD
        End If

    End Function


    '========================================================================================
    '   入力：  I/P     srcPath     = 元ファイルパス
    '           I/P     cpyPath     = コピー先パス
    '
    '   返値：  none
    '
    '========================================================================================
    Public Function CopyVer2Data_ToWork(ByRef srcPath As String, ByRef cpyPath As String) As Short

        Dim blnCopied As Boolean
        Dim SrcFile As String

        SrcFile = srcPath

        Try
            FileIO.FileSystem.CopyFile(SrcFile, cpyPath + "\COMP.TMP", True)
            blnCopied = True
        Catch ex As Exception
            blnCopied = False
        End Try

        If Not blnCopied Then
            Call OperateFile.CopyFileError(Err.LastDllError, srcPath, cpyPath + "\COMP.TMP", "CopyVer2Data_ToWork")     ' V20.0 ADD
        Else
            Compress.ExtendDataFile(cpyPath)
        End If

    End Function

    '========================================================================================
    '   入力：  I/P     srcPath     = 作業ワーク内のI＆Pパス("\Work\UKETSUKE")
    '           I/P     cpyPath     = コピー先パス(保存機器の同じ工程内パス)
    '
    '   返値：  none
    '
    '========================================================================================
    Public Function CopyVer2Work_ToData(ByRef srcPath As String, ByRef cpyPath As String) As Short

        ' Unlike the Ver5 pair, neither Ver2 function saves or restores Gbl_SOLDEVO_Bukken.
        Call Compress.CompressDataFile(srcPath)

        Dim blnCopied As Boolean
        ' CompressDataFileで、展開前に、非圧縮で出力したテンポラリファイル(COMP.TMP)を圧縮ファイル（.IP5）に改名するため複写処理追加　2018/04/06
        Try
            FileIO.FileSystem.CopyFile(srcPath + "\COMP.TMP", cpyPath, True)
            blnCopied = True
        Catch ex As Exception
            blnCopied = False
        End Try

        If Not blnCopied Then
            Call OperateFile.CopyFileError(Err.LastDllError, srcPath + "\COMP.TMP", cpyPath, "CopyVer2Work_ToData")     ' V20.0 ADD
        End If

    End Function


End Module
