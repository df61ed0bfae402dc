' Shared helpers for file access, drive checks and DPI scaling of Windows Forms. ExistFile tests a
' path's attribute bits, and FileOpenMan and PGSGET use it as the gate before reading. FileOpenMan
' and the PGS routines open files by a VB file number from FreeFile and re-raise any runtime
' error; FileErrorMessage can turn that error into a message for the user. The DPI module keeps
' its scale factors as shared state, so SetDPIFactor has to run before ControlResizeByDPI, as
' AllResizeByDPI arranges.
Imports System.IO
Imports System.Runtime.InteropServices

#Region "Class"
Module ExistFile_
#Region "メソッド"

    ''' <summary>
    ''' Returns True when the path exists and has at least one of the requested attribute bits. With
    ''' attr = vbArchive, a directory (masked value 16) gives False, while a plain file (masked
    ''' value 0) gives True.
    ''' </summary>
    Public Function ExistFile(ByRef path As String, ByRef attr As Short) As Boolean
        Dim myfileattr As Short
        Dim retExistFile As Boolean
        On Error GoTo ExitErrSub

        GBLDebugTrace.ZZEnt("ExistFile")
        retExistFile = True
        ' Masking with &H3F keeps the low six attribute bits, so the value is 0 to 63; a missing
        ' path makes GetAttr raise and jump to ExitErrSub.
        myfileattr = GetAttr(path) And &H3F

        If myfileattr = -999 Then
            retExistFile = False
        Else
            If (myfileattr And attr) > 0 Then
            Else
                ' A file with no attribute bits reports vbNormal (0), so an archive request is
                ' also satisfied by it.
                If ((attr And vbArchive) > 0) And (myfileattr = vbNormal) Then
                Else
                    retExistFile = False
                End If

            End If

        End If
        ExistFile = retExistFile
DebugTrace:
        GBLDebugTrace.ZZExit("ExistFile")
        Exit Function

' Control goes to the exit trace without reaching the assignment to ExistFile, so any error
' returns the Boolean default, False.
ExitErrSub:
        myfileattr = -999
        GoTo DebugTrace
        Resume Next
    End Function

    ''' <summary>
    ''' ドライブの状態を取得します
    ''' </summary>
    ''' <param name="drv">ドライブ名</param>
    ''' <returns>True：準備完了/False：準備不足</returns>
    Public Function ReadyDrive(ByRef drv As String) As Boolean

        ' Any exception, including an unknown drive name, lands at err_ and returns False.
        On Error GoTo err_

        Dim di As System.IO.DriveInfo
        di = My.Computer.FileSystem.GetDriveInfo(drv)

        ReadyDrive = di.IsReady
        ' Dir's result is discarded; if Dir raises, err_ turns the answer to False.
        If (ReadyDrive) Then Dir(drv, FileAttribute.Normal)
        Exit Function

err_:
        ReadyDrive = False
    End Function
#End Region
End Module
#End Region

#Region "DPI対応"
''' <summary>
''' The factors start at 1.0 and the DPI at 96, and they change only when SetDPIFactor sees a
''' non-standard DPI.
''' </summary>
Module DPIUtil

    ''' <summary>
    ''' 標準DPI　96
    ''' </summary>
    Private Const PVTStandardDPI As Single = 96
    ''' <summary>
    ''' 画面において幅のDPIファクタ(32Bit)
    ''' </summary>
    Public GBL_DPIFactorX As Double = 1.0
    ''' <summary>
    ''' 画面において高さのDPIファクタ(32Bit)
    ''' </summary>
    Public GBL_DPIFactorY As Double = 1.0
    ''' <summary>
    ''' 画面において、現在のDpi
    ''' </summary>
    Private PVTScreenDPI As Integer = 96

    ''' <summary>
    ''' モニターのDPIを取得する
    ''' </summary>
    ''' <param name="form">Formインスタンス</param>
    Public Function SetDPIFactor(ByRef form As System.Windows.Forms.Form) As Boolean

        If (form IsNot Nothing) Then
            Using g As Graphics = Graphics.FromHwnd(form.Handle)
            ' At 144 DPI both factors become 1.5; with unequal axes, such as 120 by 144, the
            ' larger value is stored. At exactly 96 nothing is updated, and the previous factors
            ' stay.
            If ((g.DpiX <> PVTStandardDPI) Or (g.DpiY <> PVTStandardDPI)) Then
                GBL_DPIFactorX = (g.DpiX / PVTStandardDPI)
                GBL_DPIFactorY = (g.DpiY / PVTStandardDPI)
                If (g.DpiY > g.DpiX) Then
                    PVTScreenDPI = g.DpiY
                Else
                    PVTScreenDPI = g.DpiX
                End If
                Return True
            Else
                Return False
            End If
            End Using
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' 画面における
    ''' </summary>
    Public Function GetScreenDPI() As Integer
        Return PVTScreenDPI
    End Function

    ''' <summary>
    ''' 画面におけるDpiは標準画面と違うと検査
    ''' </summary>
    Public Function IsDPIChanged() As Boolean
        ' This reads only the stored value, which stays at the last non-standard DPI even if a
        ' later SetDPIFactor call sees 96.
        If (PVTScreenDPI <> 96) Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' 全コントロールにResize
    ''' </summary>
    ''' <param name="form">Formインスタンス</param>
    Public Sub AllResizeByDPI(ByVal form As System.Windows.Forms.Form, Optional ByVal statusBarHeightExpand As Boolean = True)

        If (form IsNot Nothing) Then
            ' Sizes are multiplied in place, so calls compound: at 144 DPI a 100-pixel spread
            ' column becomes 150, then 225 on a second call.
            If (SetDPIFactor(form)) Then
                ControlResizeByDPI(form, statusBarHeightExpand)
            End If
        End If
    End Sub

    ''' <summary>
    ''' 画面上のコントロールをResize
    ''' </summary>
    ''' <param name="contl">画面上のコントロール</param>
    Public Sub ControlResizeByDPI(ByVal contl As System.Windows.Forms.Control, Optional ByVal statusBarHeightExpand As Boolean = True)

        ' Walks the child tree depth first and scales only FpSpread rows and columns and
        ' StatusStrip sizes. Other controls are only searched for children, and children of a
        ' spread or strip are not visited.
        If (contl IsNot Nothing) Then
            Dim itemControl As Control
            For Each itemControl In contl.Controls
                If (TypeOf (itemControl) Is FarPoint.Win.Spread.FpSpread) Then
                    'Spread
                    With DirectCast(itemControl, FarPoint.Win.Spread.FpSpread)
                        For spreadIdx As Integer = 0 To .Sheets.Count - 1 Step 1
                            ' Widths use the X factor and heights the Y factor, for both headers
                            ' and data cells of every sheet.
                            For columnIdx As Integer = 0 To .Sheets(spreadIdx).RowHeader.ColumnCount - 1 Step 1
                                With .Sheets(spreadIdx).RowHeader.Columns(columnIdx)
                                    .Width = (.Width * GBL_DPIFactorX)
                                End With
                            Next

                            For rowIdx As Integer = 0 To .Sheets(spreadIdx).ColumnHeader.RowCount - 1 Step 1
                                With .Sheets(spreadIdx).ColumnHeader.Rows(rowIdx)
                                    .Height = (.Height * GBL_DPIFactorY)
                                End With
                            Next

                            For columnIdx As Integer = 0 To .Sheets(spreadIdx).ColumnCount - 1 Step 1
                                With .Sheets(spreadIdx).Columns(columnIdx)
                                    .Width = (.Width * GBL_DPIFactorX)
                                End With
                            Next
                            For rowIdx As Integer = 0 To .Sheets(spreadIdx).RowCount - 1 Step 1
                                With .Sheets(spreadIdx).Rows(rowIdx)
                                    .Height = (.Height * GBL_DPIFactorY)
                                End With
                            Next
                        Next
                    End With
                ElseIf (TypeOf (itemControl) Is System.Windows.Forms.StatusStrip) Then
                    'StatusStrip
                    If (statusBarHeightExpand) Then
                        With itemControl
                            .Height = (.Height * GBL_DPIFactorY)
                        End With
                    End If
                    For itemIdx As Integer = 0 To (DirectCast(itemControl, System.Windows.Forms.StatusStrip).Items.Count - 1) Step 1
                        If (statusBarHeightExpand) Then
                            With DirectCast(itemControl, System.Windows.Forms.StatusStrip).Items(itemIdx)
                                .Height = (.Height * GBL_DPIFactorY)
                            End With
                        End If
                        With DirectCast(itemControl, System.Windows.Forms.StatusStrip).Items(itemIdx)
                            .Width = (.Width * GBL_DPIFactorX)
                        End With
                    Next
                Else
                    If (Not itemControl.Controls Is Nothing) Then
                        If (itemControl.Controls.Count > 0) Then
                            ControlResizeByDPI(itemControl, statusBarHeightExpand)
                        End If
                    End If
                End If
            Next
        End If
    End Sub

End Module
#End Region

#Region "File関連の共通ルーチン"
Module FILOPEN

#Region "汎用ファイルオープンルーチン"
    ''' <summary>
    ''' Operation is compared case-insensitively, and every mode locks the file against other
    ''' readers and writers. leng is the record length for the random modes.
    ''' </summary>
    Public Function FileOpenMan(ByRef fname As String, ByRef Operation As String _
                           , Optional ByRef leng As Integer = 0) As Integer
        Dim fno As Short
        On Error GoTo errext
        Dim funcName As String = "FileOpenMan"
        GBLDebugTrace.ZZEnt(funcName)
        fno = FreeFile()
        Select Case UCase(Operation)
            Case "INPUT"
                ' INPUT and RAND_R check existence first and raise error 53 if the file is absent;
                ' the write modes open without the check.
                If (ExistFile(fname, vbArchive)) Then
                    FileOpen(fno, fname, OpenMode.Input, OpenAccess.Read, OpenShare.LockReadWrite)
                Else
                    fno = (-9999)
                    Err.Raise(53)
                End If
            Case "OUTPUT"
                FileOpen(fno, fname, OpenMode.Output, OpenAccess.Write, OpenShare.LockReadWrite)
            Case "RAND_R"
                If (ExistFile(fname, vbArchive)) Then
                    FileOpen(fno, fname, OpenMode.Random, OpenAccess.Read, OpenShare.LockReadWrite, leng)
                Else
                    fno = (-9999)
                    Err.Raise(53)
                End If
            Case "RAND_W"
                FileOpen(fno, fname, OpenMode.Random, OpenAccess.Write, OpenShare.LockReadWrite, leng)
            Case "RAND_RW"
                FileOpen(fno, fname, OpenMode.Random, OpenAccess.ReadWrite, OpenShare.LockReadWrite, leng)
            ' An unrecognised operation opens nothing but still returns the FreeFile number.
            Case Else
        End Select
        FileOpenMan = fno
        GBLDebugTrace.ZZExit("FileOpenMan " & fno)
        Exit Function
' Every error is re-raised with its number, source and description, so the caller gets an error,
' not a return value, and no ZZExit is logged.
errext:
        fno = 0 - Err.Number
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function
#End Region

#Region "ファイルエラー時のメッセージ"
    ''' <summary>
    ''' Builds three vbCr-separated lines: the quoted file name, a phrase chosen by error number,
    ''' and a fixed line saying processing stops. Only the 52/54/55/67 group and unlisted numbers
    ''' append the error number.
    ''' </summary>
    Public Function FileErrorMessage(ByRef ErrNumber As Integer, ByRef fname As String) As String
        Dim mes1 As String
        Dim msg2 As String
        Dim msg3 As String
        Dim errmessage As String
        msg3 = ""
        Select Case ErrNumber
            Case 53, 75, 76
                msg2 = "が見つかりません。"
            Case 70
                msg2 = "が書き込めません。"
            Case 52, 54, 55, 67
                msg2 = "がＯＰＥＮできません。"
                msg3 = "（err=" & ErrNumber & "）"
            Case 57, 68, 71
                msg2 = "があるべきﾃﾞｨｽｸが読み書きできません。"
            Case 61
                msg2 = "を書き込むﾃﾞｨｽｸに空きがありません。"
            Case Else
                msg2 = "が読み書きできません。"
                msg3 = "（err=" & ErrNumber & "）"
        End Select
        mes1 = "ﾌｧｲﾙ ｢" & fname & "｣ " & vbCr
        errmessage = mes1 + msg2 + vbCr + "処理を中断します。" + msg3
        FileErrorMessage = errmessage
    End Function
#End Region

End Module
#End Region

#Region "FILELIB"
Module FILPGS

#Region "印刷パラメータファイル READ/WRITE"
    ''' <summary>
    ''' 印刷パラメータファイル読込ルーチン
    ''' </summary>
    ''' <param name="poPageSet">読込結果</param>
    Public Function PGSGET(ByRef poPageSet As PAGESET) As Short
        On Error GoTo ErrPGSGET

        Dim smPageSet As PAGESET
        Dim pgsFileName As String
        Dim fno As Integer
        Dim funcName As String = "PGSGET"

        GBLDebugTrace.ZZEnt(funcName)

        PGSGET = (-1)
        ' Both PGSGET and PGSPUT derive the file name by appending .PGS to the working directory
        ' string, so they share one file.
        pgsFileName = ((GBL_Appli.GetActiveDocument.GetWorkingDirectory & ".PGS"))
        ' Clearing first means that a missing file still returns 0, with poPageSet left cleared.
        poPageSet.ClearData()
        If (ExistFile(pgsFileName, vbArchive)) Then
            fno = FreeFile()
            ' The record length is Len of a fresh PAGESET, the same as in PGSPUT, so record 1
            ' holds one whole structure.
            FileOpen(fno, pgsFileName, OpenMode.Random, , , Len(smPageSet))
            FileGet(fno, smPageSet, 1)
            poPageSet = smPageSet.Clone()
            FileClose(fno)
        End If
        PGSGET = 0
        GBLDebugTrace.ZZExit(funcName)
        Exit Function

ErrPGSGET:
        ' The file is closed before the error is re-raised unchanged.
        If fno <> 0 Then FileClose(fno)
        Err.Raise(Err.Number, Err.Source, Err.Description, Err.HelpFile, Err.HelpContext)
    End Function

    ''' <summary>
    ''' 印刷パラメータファイル書込ルーチン
    ''' </summary>
    ''' <param name="poPageSet">書込データ</param>
    Public Function PGSPUT(ByRef poPageSet As PAGESET) As Short
        ' Overwrites record 1 of the .PGS file, creating the file if it is absent, and returns 0
        ' on success.
        On Error GoTo ErrPGSPUT
        Dim smPageSet As PAGESET
        Dim pgsFileName As String
        Dim fno As Integer
        Dim funcName As String = "PGSPUT"

        GBLDebugTrace.ZZEnt(funcName)
        PGSPUT = 0
        pgsFileName = ((GBL_Appli.GetActiveDocument.GetWorkingDirectory & ".PGS"))
        fno = FreeFile()
        FileOpen(fno, pgsFileName, OpenMode.Random, , , Len(smPageSet))
        ' This runs on the caller's object right before FilePut, so whatever it prepares is what
        ' gets written.
        poPageSet.setDataForFilePut()
        FilePut(fno, poPageSet, 1)
        FileClose(fno)

        GBLDebugTrace.ZZExit(funcName)

        Exit Function

ErrPGSPUT:
        If fno <> 0 Then FileClose(fno)
        Err.Raise(Err.Number, Err.Source, Err.Description, Err.HelpFile, Err.HelpContext)
    End Function


#End Region

End Module
#End Region
