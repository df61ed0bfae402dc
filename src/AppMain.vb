''' <summary>
''' Starts the application. Main creates the shared global objects and makes sure the user's work
''' master folder exists. It then sets up the data managers, paths and master data, shows the title
''' form while the protection check runs, and finally runs the main form's message loop. Each step
''' first stores its name in proc, so a runtime error jumps to errMain and ErrBox reports which step
''' failed before the process ends.
''' </summary>
Module AppMain
    Public GBL_Appli As Application
    ''' <summary>
    ''' Indexes into GBL_Appli (its default property GetMemorysPath, the file history).
    ''' </summary>
    Public Enum GBL_Appli_Form As Short
        APPLI_Form_coPath = 0   '最新の物件データのパス
    End Enum
    Public GBLDebugTrace As DebugTrace
    Public GBLCoRep As COReportClass
    Public GBLUSBProtectCls As USB_Protect
    Public GBLProtectWrapper As ProtectWrapper

    Private Sub ErrBox(ByRef procname As String)
        '---------------------------------------------------------------------
        '   機能：エラーメッセージボックス処理
        '　引数：procname        -I   プロシージャー名
        '　戻値：
        '   備考：
        '---------------------------------------------------------------------
        Dim msg As String
        ' The message is three lines joined by vbCr: the step name, the error number in
        ' parentheses, and the error description.
        msg = procname + vbCr + "エラー番号は(" & CStr(Err.Number) & ")  " & vbCr + Err.Description & vbCr
        MsgBox(msg, vbCritical,
                My.Application.Info.ProductName & " 異常終了")
    End Sub

    Public Sub Main()

        Dim EndTimer As Integer
        Dim proc As String
        Dim seed As Double
        On Error GoTo errMain

        System.Windows.Forms.Application.EnableVisualStyles()
        System.Windows.Forms.Application.SetCompatibleTextRenderingDefault(False)

        '2018/02/28 イベントログ出力なし
        gblAce.GBL_EventLog = False
        gblAce.GBL_EventLog1 = False

        proc = "subMakeRunSeed"
        seed = subMakeRndSeed()
        proc = "Randimize"
        Randomize(seed)

        proc = "Construct_Class"
        ' This must run first, because the steps below use GBLDebugTrace, GBL_Appli and
        ' GBLProtectWrapper, which are created here.
        Construct_Class()

        proc = "MaterFileCheck"
        MasterFileCheck()

        proc = "Initialize"
        Initialize()

        proc = "frmACETitle.Show"
        frmACETitle.FormLoad()
        frmACETitle.Show()

        proc = "frmACETitle.Cursor"
        frmACETitle.Cursor = Cursors.WaitCursor

        proc = "KeyCheck"
        ' This runs after the title form is shown because KeyCheck makes frmACETitle the
        ' protection wrapper's owner form; its Boolean result is not used here.
        KeyCheck()

        System.Windows.Forms.Application.DoEvents()    '画面表示

        proc = "frmACETitle.lblTaiken.Visible"
        frmACETitle.lblTaiken.Visible = GBLProtectWrapper.trial
        ' Keeps the title form up for about two seconds while still pumping window messages. CInt
        ' rounds, so with Timer at 100.3 EndTimer is 102 and the wait lasts about 1.7 seconds.
        EndTimer = CInt(DateAndTime.Timer + 2)
        Do While (EndTimer > DateAndTime.Timer)
            System.Windows.Forms.Application.DoEvents()
        Loop

        proc = "frmACE.Visible"
        frmACE.Visible = False
        frmACE.FormLoad()

        'MDIフォームを設定する
        proc = "SetMainForm"
        GBL_Appli.SetMainForm(frmACE)

        '前回終了時のウインドウ表示状態をリストアする
        proc = "restore_MainFormState"
        GBL_Appli.restore_MainFormState()

        proc = "frmACETitle.Cursor"
        frmACETitle.Cursor = Cursors.Default

        proc = "Unload frmACETitle"
        frmACETitle.Close()

        proc = "frmACE.Load_Initialize"
        Call frmACE.Load_Initialize()

        proc = "frmACE.Show"
        frmACE.Visible = False
        ' Application.Run shows frmACE and blocks until that form closes.
        System.Windows.Forms.Application.Run(frmACE)

        Exit Sub

errMain:
        ErrBox(proc)
        End
    End Sub

    ''' <summary>
    ''' The single-instance check ends the process after the data managers are reset but before any
    ''' global constants, folder paths or master data are set up.
    ''' </summary>
    Private Sub Initialize()
        '---------------------------------------------------------------------
        '   機能：起動時初期化処理
        '　引数：なし
        '　戻値：なし
        '   備考  ：
        '---------------------------------------------------------------------
        Call Gbl_DRATELIN.Gbl_Mech_Bukken.Initialize()
        Call Gbl_OND.Gbl_Mech_PlanCondMan.Initialize()
        For i1 As Short = 0 To 3
            Call typRound.GBL_RoundMan(i1).Initialize()
        Next
        Call gblACVind.GBL_EditVentRoom.Initialize()

        ' 多重起動チェック
        If PrevInstance() = True Then
            MsgBox(My.Application.Info.ProductName +
                           " は既に起動されています。" & vbCr &
                           "複数起動はできません。", MsgBoxStyle.Critical, My.Application.Info.ProductName)
            End
        End If

        ' パス設定
        gblAce.GBL_Pi = System.Math.Atan(1.0#) * 4
        ' Atan(1) is pi/4, so GBL_Pi is pi. GBL_Rad, about 0.0174533, converts degrees to radians:
        ' 90 times GBL_Rad gives pi/2.
        gblAce.GBL_Rad = gblAce.GBL_Pi / 180.0

        gblAce.GBL_CurrentDirectory = gblAce.GBL_UserTempPath

        ' Each folder path ends with a backslash so file names can be appended directly. GBL_SYSB
        ' is the user MASTER2 folder that MasterFileCheck fills when it is missing.
        gblAce.GBL_SYSD = gblAce.GBL_ProgramHomeDirectory & "MASTER\"  '標準マスタフォルダ
        gblAce.GBL_TMPD = gblAce.GBL_UserTempPath & "Work\"            '作業用ワークフォルダ
        gblAce.GBL_SYSB = gblAce.GBL_UserMyDocumentPath & "MASTER2\"    'ワークマスタフォルダ

        ' Seventeen entries: an interior entry, then the 16 compass points clockwise from N, each
        ' padded to three characters.
        gblAce.GBL_HouiKigou = "内部,N  ,NNE,NE ,ENE,E  ,ESE,SE ,SSE,S  ,SSW,SW ,WSW,W  ,WNW,NW ,NNW"

        Const A4_FormShort As Short = 179
        constAce.A4_FormShort = A4_FormShort

        Call SelectAcpSub.Read_ACP_Prdat()              '機種マスタ読み込み（室）
        Call Aircd.ReadfsDATA()                         '機種マスタ読み込み（個別）
        Call Ental.Read_SteamRec()                      '蒸気ヘッダーレコード読込み
        Call FILROUNDDAT.GetRoundDAT()                  '気象データの読み込み

        Call AceVSub.SetKankiKeisanmei()                '換気量計算名称
        Call typAcv2.ReadExGas()

    End Sub

    Private Sub Construct_Class()
        GBLDebugTrace = New DebugTrace
        GBL_Appli = New Application
        GBLCoRep = New COReportClass
        GBLProtectWrapper = New ProtectWrapper
        GBLUSBProtectCls = New USB_Protect
    End Sub

    ''' <summary>
    ''' In full mode, UsedDate gets the first eight characters of TimeLimit and SerialNo gets the
    ''' wrapper's serial. In trial mode, UsedDate gets the fixed trial label and SerialNo is
    ''' cleared.
    ''' </summary>
    Private Function KeyCheck() As Boolean
        Dim procname As String

        With GBLDebugTrace
            procname = "KeyCheck"
            .ZZEnt((procname))
            KeyCheck = False
            GBLProtectWrapper.OwnerForm = frmACETitle
            KeyCheck = GBLProtectWrapper.Check_Start()
            If Not GBLProtectWrapper.trial Then
                GBL_Appli.UsedDate = Left(GBLProtectWrapper.TimeLimit, 8)
                GBL_Appli.SerialNo = GBLProtectWrapper.SerialNo
            Else
                GBL_Appli.UsedDate = "体験版"
                GBL_Appli.SerialNo = ""
            End If
            procname = "KeyCheck"
            .ZZExit((procname))
        End With
    End Function

    Public Sub Destruct_Class()
        GBLCoRep = Nothing
        GBL_Appli = Nothing
        GBLDebugTrace = Nothing
        GBLProtectWrapper = Nothing
        GBLUSBProtectCls = Nothing
    End Sub

    ''' <summary>
    ''' Always returns 0. If APPDATA is empty, nothing is done; otherwise, when the MASTER2 folder
    ''' under the user documents path is missing, the MASTER2 folder under the program home
    ''' directory is copied there.
    ''' </summary>
    Private Function MasterFileCheck() As Short
        '---------------------------------------------------------------------
        '   機能：マスターファイルの存在チェック
        '　引数：
        '　戻値：0 正常終了
        '   備考：
        '---------------------------------------------------------------------
        Dim procname As String
        Dim path_ As String,
            sys_ As String

        Dim ret As Short

        With GBLDebugTrace
            procname = "MasterFileCheck"
            .ZZEnt(procname)
            ret = 0
            path_ = GBL_Appli.GetHomePath()
            ' ユーザー設定がされているか確認
            If Environ("APPDATA") <> "" Then
                path_ = gblAce.GBL_UserMyDocumentPath & "MASTER2"
                sys_ = gblAce.GBL_ProgramHomeDirectory & "MASTER2"  ' #0126

                ' ワークマスター存在チェック
                If Not ExistFile_.ExistFile(path_, 16) Then
                    'ワークマスター作成
                    OperateFile.MasterFolderCopy(sys_, path_)
                End If

            End If
            procname = "MasterFileCheck"
            .ZZExit(procname)
            MasterFileCheck = ret
        End With
    End Function

    Private Function PrevInstance() As Boolean
        '---------------------------------------------------------------------
        '   機能：PrevInstance
        '　引数：なし
        '　戻値：なし
        '   備考：アプリケーションのインスタンスが、既に動いているか判断する関数
        '---------------------------------------------------------------------
        GBL_Appli.mutex = New Threading.Mutex(False, My.Application.Info.ProductName)

        ' WaitOne with a zero timeout returns at once: True when this process obtained the mutex
        ' named after the product, meaning no other instance holds it. Storing the mutex in
        ' GBL_Appli.mutex keeps it referenced while the application runs.
        Return Not (GBL_Appli.mutex.WaitOne(0, False))
    End Function

End Module
