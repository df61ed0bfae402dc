Module SelFile
    '       ﾌｧｲﾙがｄａｔaファイルであるか否かのチェック
    '   戻り値　１：ａｃｅMech/Structure，２：ACE，3:Duct，4:Pipe，6:CAPS，-1;not SOLDEVO，-99：Can't open
    Public Function CheckSOLDEVOData(ByRef pf As String) As Short

        Dim ipawk As Typ_Bukken.SOLDEVO_BukkenKanriManage
        Dim fnum As Integer = 0
        Dim RtnVer As Short

        'Diag
        GBLDebugTrace.ZZEnt("CheckSOLDEVOData")
        On Error GoTo A

        If ExistFile_.ExistFile(pf, 33) And (UCase(Microsoft.VisualBasic.Left(Microsoft.VisualBasic.Right(pf, 4), 3)) = ".IP" Or
                    UCase(Microsoft.VisualBasic.Left(Microsoft.VisualBasic.Right(pf, 6), 3)) = ".IP" Or
                    UCase(Microsoft.VisualBasic.Left(Microsoft.VisualBasic.Right(pf, 6), 3)) = ".AP") Then

            fnum = FreeFile()
            FileOpen(fnum, pf, OpenMode.Random, Access:=OpenAccess.Read, RecordLength:=Len(ipawk))
            FileGet(fnum, ipawk, 1)
            FileClose(fnum)
            Select Case ipawk.KindOfSOLDEVO
                Case "MECH" : RtnVer = 1
                Case "ACE " : RtnVer = 2
                Case "DUCT" : RtnVer = 3
                Case "PIPE" : RtnVer = 4
                Case "CAPS" : RtnVer = 6
                Case Else
                    RtnVer = -1
            End Select
        Else
            If ExistFile_.ExistFile(pf, 16) Then
                RtnVer = -1
            Else
                RtnVer = -99
            End If
        End If

        CheckSOLDEVOData = RtnVer
        Exit Function

A:
        RtnVer = -99
        CheckSOLDEVOData = RtnVer
        If fnum > 0 Then FileClose(fnum)

        'Diag
        GBLDebugTrace.ZZExit("CheckSOLDEVOData")

    End Function

    '
    '       既データのデータバージョン及びビルドアップナンバーの取得
    '       ip,finame,Bukn,verのうちGUIで必要な引数はip,finame,verのみ（SpdLib側でBUKNは無くて良い）
    Public Sub GetSOLDEVOVer(ByRef ip As Short, ByRef finame As String, ByRef Bukn As String, ByRef ver As String)
        Dim fnum As Integer = 0
        Dim RtnVer As Short
        Dim SpIpacr As Typ_Bukken.SOLDEVO_BukkenKanriManage

        'Diag
        GBLDebugTrace.ZZEnt("GetSOLDEVOVer")
        On Error GoTo A
        ver = ""
        Bukn = ""
        If ExistFile_.ExistFile(finame, 33) And (UCase(Microsoft.VisualBasic.Left(Microsoft.VisualBasic.Right(finame, 4), 3)) = ".IP" Or
                    UCase(Microsoft.VisualBasic.Left(Microsoft.VisualBasic.Right(finame, 6), 3)) = ".IP" Or
                    UCase(Microsoft.VisualBasic.Left(Microsoft.VisualBasic.Right(finame, 6), 3)) = ".AP") Then

            fnum = FreeFile()
            FileOpen(fnum, finame, OpenMode.Random, Access:=OpenAccess.Read, RecordLength:=Len(SpIpacr))
            SpIpacr.BLD = ""
            SpIpacr.DataVersion = ""
            FileGet(fnum, SpIpacr, 1)
            FileClose(fnum)
            Select Case SpIpacr.KindOfSOLDEVO
                Case "MECH" : RtnVer = 1
                Case "ACE " : RtnVer = 2
                Case "DUCT" : RtnVer = 3
                Case "PIPE" : RtnVer = 4
                Case "CAPS" : RtnVer = 6
                Case Else : RtnVer = -1
            End Select
            If RtnVer = ip Then
                ver = Microsoft.VisualBasic.Trim(Microsoft.VisualBasic.Left(SpIpacr.DataVersion, 4)) & " "
                If Microsoft.VisualBasic.Left(ver, 1) = "0" Then ver = Microsoft.VisualBasic.Mid(ver, 2)
                Bukn = Microsoft.VisualBasic.Trim(SpIpacr.BLD)
            End If
        Else
            RtnVer = -1
        End If
        Exit Sub

A:
        ver = -99
        If fnum > 0 Then FileClose(fnum)
        'Diag
        GBLDebugTrace.ZZExit("GetSOLDEVOVer")
    End Sub

    '       機械データのデータバージョンの取得（overload)
    Public Function Check_MechDataVersion(ByRef DataFileName As String) As String
        Dim Fnum As Short
        Dim IPACR As Typ_Bukken.SOLDEVO_BukkenKanriManage
        On Error GoTo A
        '
        'Diag
        GBLDebugTrace.ZZEnt("Check_MechDataVersion")
        '
        Check_MechDataVersion = ""
        If ExistFile_.ExistFile(DataFileName, 33) And
                (UCase(Microsoft.VisualBasic.Right(DataFileName, 4)) = ".IPM" Or
                 UCase(Microsoft.VisualBasic.Right(DataFileName, 6)) = ".IPACM" Or
                 UCase(Microsoft.VisualBasic.Right(DataFileName, 6)) = ".APACM") Then
            Fnum = FreeFile()
            FileOpen(Fnum, DataFileName, OpenMode.Random, Access:=OpenAccess.Read, RecordLength:=Len(IPACR))
            FileGet(Fnum, IPACR, 1)
            FileClose(Fnum)
            Check_MechDataVersion = Microsoft.VisualBasic.Trim(Microsoft.VisualBasic.Left(IPACR.DataVersion, 4)) & " "
        Else
            If ExistFile_.ExistFile(DataFileName & ".IPC", 33) Then
                Fnum = FreeFile()
                FileOpen(Fnum, DataFileName & ".IPC", OpenMode.Random, Access:=OpenAccess.Default, RecordLength:=Len(IPACR))
                FileGet(Fnum, IPACR, 1)
                FileClose(Fnum)
                Check_MechDataVersion = Microsoft.VisualBasic.Trim(Microsoft.VisualBasic.Left(IPACR.DataVersion, 4)) & "w"
            End If
        End If
        If Microsoft.VisualBasic.Left(Check_MechDataVersion, 1) = "0" Then Check_MechDataVersion = Microsoft.VisualBasic.Mid(Check_MechDataVersion, 2)
        'Diag
        GBLDebugTrace.ZZExit("Check_MechDataVersion")
        Exit Function
A:
        Err.Raise(Err.Number, Err.Source, Err.Description, Err.HelpFile, Err.HelpContext)
    End Function
End Module
