''' <summary>
''' Sets up the shared job data for a new job, loads it for an opened job, and copies a job's data
''' file after checking its version. NewFile_ACE calls NewFile_MECH first. That routine fills
''' Gbl_DRATELIN and Gbl_OND from the outdoor-condition record and fixed defaults, then calls ONDPUT
''' and JNLPUT. NewFile_ACE then takes two of those results into GBL_Bukken and passes it to
''' PutBukkenData. ReadOldFile_ACE goes the other way through JNLGET, ONDGET and GetBukkenData.
''' CopyACEDataFile reads the source file's version with GetSOLDEVOVer and copies only when that
''' version is in the accepted set.
''' </summary>
Module ACECommon

    ' 官公庁ファイル　コピー処理
    Function CopyACEDataFile(ByRef FromFile As String, ByRef ToFile As String) As Short
        Dim RetC As Short
        Dim ZZC As Short
        Dim ZZ015 As String
        Dim ZZ01 As String
        Dim Stno As Short

        GBLDebugTrace.ZZEnt("CopyACEDataFile")
        ' プログラム変数初期化
        RetC = 0 ' 関数戻り値

        Stno = 2 ' コピー元ファイルの形式のバージョンチェック
        ' GetSOLDEVOVer fills ZZ015 with the source file's version string, which is checked below.
        Call GetSOLDEVOVer(Stno, FromFile, ZZ01, ZZ015)
        ' The first range is a string comparison, so the characters and the trailing space matter:
        ' "5.0 " lies between "4.0 " and "9.0 " and matches, while "10.0 " sorts before "4.0 " and
        ' fails, which is why "11.0 " has its own entry.
        Select Case ZZ015
            Case "4.0 " To "9.0 ", "11.0 " ' 4.0～9.0, 11.0以外はコピー元ファイルに誤りがあるとみなす
                ZZC = CopyACEVer4Data(FromFile, ToFile)
                ' Any copy result below 2, including 0 and negatives, is reported as 0; a result
                ' of 2 or more is passed on unchanged.
                If ZZC < 2 Then
                    ZZC = 0
                End If
                RetC = ZZC
            Case Else
                ' A version outside the accepted set returns -1 and nothing is copied.
                RetC = -1
        End Select

        GBLDebugTrace.ZZExit("CopyACEDataFile")
        CopyACEDataFile = RetC
    End Function

    ' バージョン4.0代の.BLDファイルのコピー
    Private Function CopyACEVer4Data(ByRef srcPath As String, ByRef cpyPath As String) As Short
        Dim RetC As Short
        Dim ZZ08 As String
        Dim ZZD2 As String
        Dim IsOK As Boolean
        Dim ZZC As Short

        GBLDebugTrace.ZZEnt("CopyACEVer4Data")

        ' プログラム変数初期化
        RetC = 0 ' 関数戻り値

        ' RetC is not changed after its initialization, so this function returns 0 whether the
        ' copy worked or not; a failure is only passed to CopyFileError with both paths and the
        ' function name.
        ZZ08 = srcPath ' データファイル名
        ZZD2 = cpyPath ' データファイル名
        Try
            ' The third argument True lets the copy replace a file that already exists at cpyPath.
            FileIO.FileSystem.CopyFile(ZZ08, ZZD2, True)
            IsOK = True
        Catch ex As Exception
            IsOK = False
        End Try
        If IsOK = False Then
            Call CopyFileError(Err.LastDllError, ZZ08, ZZD2, "CopyACEVer4Data")
        End If

        ' The progress meter is stepped from 1 to 100 after the copy has finished, on success and
        ' failure alike.
        For ZZC = 1 To 100
            Call progressSub.setFormMeter(ZZC)
        Next

        GBLDebugTrace.ZZExit("CopyACEVer4Data")
        CopyACEVer4Data = RetC
    End Function

    ' ファイル新設時の初期設定（共通）
    Sub NewFile_ACE()
        ' NewFile_MECH must run first, because the outdoor values copied into GBL_Bukken below
        ' come from soDB(2) and ST, which it fills.
        Call NewFile_MECH()
        ' 計画条件
        GBL_Bukken.OACO2 = 0.0004
        GBL_Bukken.ph = 1
        GBL_Bukken.Volt = 100
        GBL_Bukken.Hz = 50
        GBL_Bukken.GAS = "13A"
        ' 外気条件
        GBL_Bukken.sngTo = Gbl_OND.Gbl_Mech_PlanCondMan.soDB(2)
        GBL_Bukken.sngTo8 = Gbl_DRATELIN.Gbl_Mech_Bukken.ST
        ' フラグ
        GBL_Bukken.FuryoFlag = 0
        GBL_Bukken.GaikifukaFlag = 0
        ' マルチパッケージ
        GBL_Bukken.MultiINum = 0
        GBL_Bukken.MultiONum = 0
        GBL_Bukken.CMultiNum = "外"
        ' 物件情報
        Call PutBukkenData(GBL_WorkingDirectory & ".BKN", GBL_Bukken)
    End Sub

    ' ファイル新設時の初期設定（MECH共通）
    Private Sub NewFile_MECH()

        Dim Count As Short
        Dim TmpODOOR As typMech1.OUTDOOR
        Dim sh(4) As Single
        Dim O_DB As Single
        Dim O_DBX As Single
        Dim ShiftNo As Short

        GBLDebugTrace.ZZEnt("NewFile")

        ' TmpODOOR is initialized before ODOORGET fills it with the record for the location number
        ' held in CHIMEInum.
        Call TmpODOOR.Initialize()

        '   物件ファイルデータ初期化  2/28/95
        Gbl_DRATELIN.Gbl_SOLDEVO_Bukken.BLD = ""
        Gbl_DRATELIN.Gbl_SOLDEVO_Bukken.KindOfSOLDEVO = "ACE "
        Gbl_DRATELIN.Gbl_SOLDEVO_Bukken.DataVersion = GBL_Appli.GetVersion
        Gbl_DRATELIN.Gbl_SOLDEVO_Bukken.flag = 0
        Gbl_DRATELIN.Gbl_SOLDEVO_Bukken.DataFileName = "" '  11/18/94
        '*** 物件ファイル（負荷計算書に不要）
        Gbl_DRATELIN.Gbl_Mech_Bukken.ADDRESS = ""
        Gbl_DRATELIN.Gbl_Mech_Bukken.USE = ""
        Gbl_DRATELIN.Gbl_Mech_Bukken.KOUZOU = ""
        Gbl_DRATELIN.Gbl_Mech_Bukken.KOUZOUKind = 0
        Gbl_DRATELIN.Gbl_Mech_Bukken.KOUZOUKind = 0
        Gbl_DRATELIN.Gbl_Mech_Bukken.TAREA = 100
        Gbl_DRATELIN.Gbl_Mech_Bukken.FLOOR(0) = 1
        Gbl_DRATELIN.Gbl_Mech_Bukken.FLOOR(1) = 0
        Gbl_DRATELIN.Gbl_Mech_Bukken.CHIMEInum = 25    ' 東京
        Gbl_DRATELIN.Gbl_Mech_Bukken.CHIKU = "東京"
        Gbl_DRATELIN.Gbl_Mech_Bukken.CHIKUnum = 3
        Gbl_DRATELIN.Gbl_Mech_Bukken.CHI = "東京  "
        Gbl_DRATELIN.Gbl_Mech_Bukken.CHICYUnum = 12
        Gbl_DRATELIN.Gbl_Mech_Bukken.HOUIkaku = 0
        Gbl_DRATELIN.Gbl_Mech_Bukken.CHIKUKind = 0 '  7/13/95
        '*** 地区補正をNewFileを行ったときデフォルト(10/3/01)
        Gbl_DRATELIN.Gbl_Mech_Bukken.ChikunetsuChiiki = Space(20)
        Gbl_DRATELIN.Gbl_Mech_Bukken.CHikunetsuNum = 0 '  9/29/95
        '
        Call FILODOR.ODOOROPEN()
        Call FILODOR.ODOORGET(Gbl_DRATELIN.Gbl_Mech_Bukken.CHIMEInum, TmpODOOR)
        Call FILODOR.ODOORCLOSE()

        Gbl_DRATELIN.Gbl_Mech_Bukken.NDIR = TmpODOOR.NDIR
        Gbl_DRATELIN.Gbl_Mech_Bukken.sDB2 = TmpODOOR.sDB2

        For ShiftNo = 0 To 3
            Gbl_DRATELIN.Gbl_Mech_Bukken.sx(ShiftNo) = TmpODOOR.sx(ShiftNo)
        Next

        Gbl_DRATELIN.Gbl_Mech_Bukken.ST = TmpODOOR.Ts
        Gbl_DRATELIN.Gbl_Mech_Bukken.nsWIN = TmpODOOR.nsWIN
        Gbl_DRATELIN.Gbl_Mech_Bukken.wDB = TmpODOOR.wDB
        Gbl_DRATELIN.Gbl_Mech_Bukken.wX = TmpODOOR.wX
        Gbl_DRATELIN.Gbl_Mech_Bukken.nwWIN = TmpODOOR.nwWIN

        Gbl_DRATELIN.Gbl_Mech_Bukken.LimSC = 999

        Gbl_DRATELIN.Gbl_Mech_Bukken.JBR9 = 0
        Gbl_DRATELIN.Gbl_Mech_Bukken.FukaKouryo = 0
        With Gbl_OND.Gbl_Mech_PlanCondMan
            .chgFlagSo = 1  '外気条件より乾球温度を固定(7/22/02)
            .chgFlagWo = 0  '外気条件より乾球温度を固定(7/22/02)
            .chgFlagSr = 1
            .chgFlagWr = 1
        End With

        ' デフォルト物件情報設定
        sh(1) = 0.556
        sh(2) = 0.921
        sh(3) = 0.988
        sh(4) = 0.876

        ' 室内及び室内負荷要素表チェック用データ・塗り色データの新設時の初期化追加(8/6/02)
        Gbl_OND.Gbl_Mech_PlanCondMan.soDB(0) = TmpODOOR.SDB(0)
        Gbl_OND.Gbl_Mech_PlanCondMan.soDB(1) = TmpODOOR.SDB(1)
        Gbl_OND.Gbl_Mech_PlanCondMan.soDB(2) = TmpODOOR.SDB(2)
        Gbl_OND.Gbl_Mech_PlanCondMan.soDB(3) = TmpODOOR.SDB(3)
        Gbl_OND.Gbl_Mech_PlanCondMan.soX(0) = Gbl_DRATELIN.Gbl_Mech_Bukken.sx(0)
        Gbl_OND.Gbl_Mech_PlanCondMan.soX(1) = Gbl_DRATELIN.Gbl_Mech_Bukken.sx(1)
        Gbl_OND.Gbl_Mech_PlanCondMan.soX(2) = Gbl_DRATELIN.Gbl_Mech_Bukken.sx(2)
        Gbl_OND.Gbl_Mech_PlanCondMan.soX(3) = Gbl_DRATELIN.Gbl_Mech_Bukken.sx(3)
        Gbl_OND.Gbl_Mech_PlanCondMan.woDB = Gbl_DRATELIN.Gbl_Mech_Bukken.wDB
        Gbl_OND.Gbl_Mech_PlanCondMan.woX = Gbl_DRATELIN.Gbl_Mech_Bukken.wX
        ' ShiftNo runs from 1 to 4 while the arrays are indexed at ShiftNo - 1, so entries 0 to 3
        ' are filled.
        For ShiftNo = 1 To 4
            O_DB = Gbl_OND.Gbl_Mech_PlanCondMan.soDB(ShiftNo - 1)
            O_DBX = Gbl_OND.Gbl_Mech_PlanCondMan.soX(ShiftNo - 1)
            Gbl_OND.Gbl_Mech_PlanCondMan.soH(ShiftNo - 1) = TmpODOOR.sh(ShiftNo - 1)
            Gbl_OND.Gbl_Mech_PlanCondMan.soRH(ShiftNo - 1) = TmpODOOR.srh(ShiftNo - 1)
            Gbl_OND.Gbl_Mech_PlanCondMan.soWB(ShiftNo - 1) = TmpODOOR.sWB(ShiftNo - 1)
            Gbl_OND.Gbl_Mech_PlanCondMan.soInpFlg(ShiftNo - 1) = 0
        Next

        Gbl_OND.Gbl_Mech_PlanCondMan.woH = TmpODOOR.wH
        Gbl_OND.Gbl_Mech_PlanCondMan.woRH = TmpODOOR.wrh
        Gbl_OND.Gbl_Mech_PlanCondMan.woWB = TmpODOOR.wWB
        Gbl_OND.Gbl_Mech_PlanCondMan.GTEMP(0) = 5.1
        Gbl_OND.Gbl_Mech_PlanCondMan.GDEP(0) = 0
        ' Only entry 0 of GTEMP gets a nonzero default (5.1); entries 1 to 5 of GTEMP and GDEP are
        ' cleared to zero.
        For ShiftNo = 2 To 6
            Gbl_OND.Gbl_Mech_PlanCondMan.GTEMP(ShiftNo - 1) = 0.0!
            Gbl_OND.Gbl_Mech_PlanCondMan.GDEP(ShiftNo - 1) = 0.0!
        Next

        ' 共通条件室No(0)の室内条件設定(夏28℃,冬19.0℃)
        With Gbl_OND.Gbl_Mech_PlanCondMan
            ' Count stays 0, so every sr and wr default below goes to entry 0, the common
            ' condition room.
            Count = 0
            .rcdSel = Count '共通条件室No. = 0
            .RCondUse(0) = 1
            .RCondUse(1) = 0
            .RCondUse(2) = 0
            .tekiyo(0) = ""
            .tekiyo(1) = ""
            .tekiyo(2) = ""
            .srDB(Count) = 28.0!
            .srWB(Count) = 20.4!
            .srDP(Count) = 16.6!
            .srRH(Count) = 45.0!
            .srX(Count) = 0.0107!
            .wrDB(Count) = 19.0!
            .wrWB(Count) = 11.7!
            .wrDP(Count) = 5.1!
            .wrRH(Count) = 40.0!
            .wrX(Count) = 0.0054!
            .srH(Count) = 55.4!
            .wrH(Count) = 32.9!

            'ETD/ETD(R)温度差のデフォルト値の変更 1/23/98
            For ShiftNo = 1 To 4
                Gbl_OND.Gbl_Mech_PlanCondMan.ETDH(ShiftNo - 1) = 0.0!
            Next
        End With

        ' These calls come after every field above is assigned, so they receive the finished
        ' defaults.
        Call ONDPUT()
        Call JNLPUT()

        GBLDebugTrace.ZZExit("NewFile")
    End Sub
    'ファイル「読込」時の初期設定（共通）
    Function ReadOldFile_ACE() As Short
        Dim RetC As Short
        Dim stNum As Short

        RetC = 0
        ' A runtime error in the three reads below jumps to ReadOkVer_ErrorHandler, which sets -1
        ' and resumes at READOKVER_EXIT, so the function still returns a value instead of raising.
        On Error GoTo ReadOkVer_ErrorHandler

        Call JNLGET()
        Call ONDGET()
        stNum = GetBukkenData(GBL_WorkingDirectory & ".BKN", GBL_Bukken)
        ' A nonzero status from GetBukkenData is shown to the user and returns -1 at once; a
        ' status of 0 falls through and returns 0.
        If stNum <> 0 Then
            MsgBox("物件が読み込めません。読み込みを中断します。",
                   MsgBoxStyle.Critical, My.Application.Info.ProductName & " 物件データの読み込み")
            ReadOldFile_ACE = -1  'VERSION　ERROR 
            Exit Function       '2001/5/31
        End If

READOKVER_EXIT:

        ReadOldFile_ACE = RetC
        Exit Function
ReadOkVer_ErrorHandler:
        RetC = -1 'VERSION　ERROR 
        Resume READOKVER_EXIT
    End Function
End Module
