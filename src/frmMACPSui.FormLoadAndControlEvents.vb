' Runs the screen for one unit's equipment selection. FormLoad takes a working copy of the unit's
' record into ACPDATA from the stored array ACPDATA_. Activate_Renamed then runs ACPWCP, which
' either selects the equipment again or loads the saved result, and displays it. The combo and
' check box handlers write edits into ACPDATA and call ACPSKeyIn for checks, but only once
' PVT_FrmActivateFlag is 1, which happens at the end of activation; filling the lists and setting
' their defaults therefore does not trigger them. OK copies the working record back into
' ACPDATA_(ACPNum) and the room data, while Cancel leaves the array untouched, and both exit
' differently depending on whether IDSP is APPID_KEITOU. SetArg must run before FormLoad, which
' reads IDSP and ACPNum, and FormLoad before Activate_Renamed.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class frmMACPSui
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' On WM_CREATE the WS_CAPTION bits are masked out of the window style before the base class
	''' processes the message, so the form is created without a title bar. Every other message
	''' passes straight through to the base handler.
	''' </summary>
	Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
		Const WM_CREATE As Integer = &H1
		Const GWL_STYLE As Integer = -16
		Const WS_CAPTION As Long = &HC00000
		
		Select Case m.Msg
			Case WM_CREATE
				SetWindowLongW(Handle, GWL_STYLE, CInt(CUInt(GetWindowLongW(Handle, GWL_STYLE)) And Not WS_CAPTION))
		End Select
		
		MyBase.WndProc(m)
	End Sub
	
	
	''' <summary>
	''' Ignores resizes while IsInitializing is set and hands every other one to Resize_Renamed. Any
	''' error is only traced.
	''' </summary>
	Private Sub frmMACPSui_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize
		
		On Error GoTo ErrorHandler 
		GBLDebugTrace.ZZStart("frmMACPSui:Form_Resize")
		
		If IsInitializing Then Exit Sub
		
        Resize_Renamed()
		
		Exit Sub
ErrorHandler: 
		GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' Gate read by the input handlers: 0 from FormLoad until Activate_Renamed finishes, then 1.
    ''' </summary>
    Public Property FrmActivateFlag() As Object
		Get
            FrmActivateFlag = PVT_FrmActivateFlag
		End Get
		Set(ByVal Value As Object)
            PVT_FrmActivateFlag = Value
		End Set
	End Property
	''' <summary>
	''' Only stores the two values; FormLoad and most handlers index ACPDATA_, ROOMZONE and the mode
	''' checks by them, so this has to be called before FormLoad.
	''' </summary>
	Public Sub SetArg(ByRef a_IDSP As Short, ByRef a_ACPNum As Short)
		IDSP = a_IDSP
		ACPNum = a_ACPNum
	End Sub
	
	
	Private Sub cbocontrol_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbocontrol.SelectedIndexChanged
		Dim ret As Short
		
		If PVT_FrmActivateFlag = 1 Then
			
			On Error GoTo ErrorHandler 
			GBLDebugTrace.ZZStart("frmMACPSui:cbocontrol_Click")
			
			' CompresCTL is 1-based while the list is 0-based: "on-off" gives 1, "3 位置" gives 2
			' and "ｲﾝﾊﾞｰﾀｰ" gives 3.
			ACPDATA.Machine.CompresCTL = cbocontrol.SelectedIndex + 1
			ret = ACPSKeyIn(itype, 2, 7, YK, XK, ACPDATA, ACPSDR, IERR)
			
		End If
		
		Exit Sub
ErrorHandler: 
		GBLDebugTrace.TraceBack()
    End Sub

    Private Sub cboHeater_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboHeater.SelectedIndexChanged
        Dim ret As Short

        If PVT_FrmActivateFlag = 1 Then

            On Error GoTo ErrorHandler
            GBLDebugTrace.ZZStart("frmMACPSui:cboHeater_Click")

            ' Hojo keeps the 0-based index, so the "－" entry stores 0 and 蒸気ヒーター stores 3. The
            ' model number is cleared along with the change.
            ACPDATA.Plan.Hojo = cboHeater.SelectedIndex
            ACPDATA.Machine.Kataban = ""

            ret = ACPSKeyIn(itype, 2, 13, YK, XK, ACPDATA, ACPSDR, IERR)

        End If

        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()
    End Sub


    Private Sub cboKasitsuki_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboKasitsuki.SelectedIndexChanged
        Dim ret As Short
        Dim setflag As Short

        If PVT_FrmActivateFlag = 1 Then

            On Error GoTo ErrorHandler
            GBLDebugTrace.ZZStart("frmMACPSui:cboKasitsuki_Click")

            ' StSyurui also keeps the 0-based index, so 0 means the "－" entry.
            ACPDATA.Plan.StSyurui = cboKasitsuki.SelectedIndex
            ACPDATA.Machine.Kataban = ""

            ret = ACPSKeyIn(itype, 2, 19, YK, XK, ACPDATA, ACPSDR, IERR)
			
			'蒸発量、または蒸発器が0でない時
			setflag = 0
			If ACPDATA.Plan.StSyurui <> 0 Then
				If (ACPDATA.Machine.Steam = 0) And (ACPDATA.Machine.StkW = 0) Then
                    SetColor_.SetCOLOR(1, cboKasitsuki)
                    setflag = 1
				End If
			End If
			If setflag = 0 Then
                SetColor_.SetCOLOR(0, cboKasitsuki)
			End If

        End If

        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()
    End Sub
	
	
	Private Sub cboKatashiki_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboKatashiki.SelectedIndexChanged
		Dim ret As Short
		
		If PVT_FrmActivateFlag = 1 Then
			
			On Error GoTo ErrorHandler 
			GBLDebugTrace.ZZStart("frmMACPSui:cboKatashiki_Click")
			' Acts only when the choice really changes. Kata is 1-based, so picking 床置ダクト形 (index
			' 1) stores 2.
			If ACPDATA.Plan.Kata <> cboKatashiki.SelectedIndex + 1 Then
				ACPDATA.Plan.Kata = cboKatashiki.SelectedIndex + 1
				ACPDATA.Machine.Kataban = ""
				ret = ACPSKeyIn(itype, 2, 1, YK, XK, ACPDATA, ACPSDR, IERR)
			End If
			
			Exit Sub
		End If
		
		Exit Sub
ErrorHandler: 
		GBLDebugTrace.TraceBack()
    End Sub
	
	
	Private Sub cboOAHour_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboOAHour.SelectedIndexChanged
		Dim ret As Short
		Dim ndataindex As Short
		
		If PVT_FrmActivateFlag = 1 Then
			
			On Error GoTo ErrorHandler 
			GBLDebugTrace.ZZStart("frmMACPSui:cboOaHour_Click")
			
			'データインデックスセット
			ndataindex = cboOAHour.SelectedIndex + 1
			
			If ndataindex = ACPDATA.Plan.hour Then
				Exit Sub
			End If
			
			' RecalGaiki runs while Plan.hour still holds the old hour. The new hour is
			' stored only afterwards.
			Call RecalGaiki(ACPDATA, ndataindex, ACPNum)
			
			'時刻データを再設定
            ACPDATA.Plan.hour = ndataindex
			ret = ACPSKeyIn(itype, 2, 22, YK, XK, ACPDATA, ACPSDR, IERR)
			
			'計算室温データ表示
            lblCalcOndo(0).Text = Strf_.Strf(Gbl_OND.Gbl_Mech_PlanCondMan.soDB(ACPDATA.Plan.hour - 1), 5, 1)
            ' hour is 1-based while soDB and soWB are read 0-based, hence the - 1 in both
            ' lines. For example, 14時 (3) reads element 2.
            lblCalcOndo(1).Text = Strf_.Strf(Gbl_OND.Gbl_Mech_PlanCondMan.soWB(ACPDATA.Plan.hour - 1), 5, 1)
			
		End If
		
		Exit Sub
ErrorHandler: 
		GBLDebugTrace.TraceBack()
    End Sub
	''' <summary>
	''' Maps the check box onto kashituFlag. The Indeterminate state matches no case and leaves the
	''' flag unchanged. The display is refreshed and cmdSantei_Click runs straight away, so
	''' selection follows the change without a button press.
	''' </summary>
	Private Sub chkKashitsu_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		
		On Error GoTo ErrorHandler 
		GBLDebugTrace.ZZStart("frmMACPSui:chkKashitsu_Click")
		
		If PVT_FrmActivateFlag = 1 Then
			Select Case chkKashitsu.CheckState
				Case System.Windows.Forms.CheckState.Unchecked
					ACPDATA.Plan.kashituFlag = 0
				Case System.Windows.Forms.CheckState.Checked
					ACPDATA.Plan.kashituFlag = 1
			End Select

            ACPKDisp(ACPDATA)
			Call cmdSantei_Click(cmdSantei, New System.EventArgs())
		End If
		
		Exit Sub
ErrorHandler: 
		GBLDebugTrace.TraceBack()
    End Sub

    Private Sub cmdCANCEL_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCANCEL.Click

        On Error GoTo ErrorHandler
        GBLDebugTrace.ZZStart("frmMACPSui:cmdCANCEL_Click")

        ' 0 reports a cancel to callers. ACPDATA_ is not written on this path, so all edits made
        ' on the screen are dropped.
        p_LastCond = 0

        '--- 2003.09.04 Add Start --------- (E1周改造)
        ExitMPacSui = p_LastCond
        '--- 2003.09.04 Add End   --------- (E1周改造)

        If IDSP = APPID_KEITOU Then

            'AceMPac画面を終了
            Dim ret As Short
            ret = ExitAceMPac()

            '空調ゾーン選択画面を表示
            Call SelRoomShow(0)
        Else
            Call frmMInpRoom.ExitACP(ACPNum, p_LastCond)
        End If
		
		Me.Close()
		
		Exit Sub
ErrorHandler: 
		GBLDebugTrace.TraceBack()
    End Sub


    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        System.Windows.Forms.Application.DoEvents()

        On Error GoTo ErrorHandler
        GBLDebugTrace.ZZStart("frmMACPSui:cmdOK_Click")

        ' The document is marked unmodified while OK runs and set back to modified at the end of
        ' the sub and in the error handler, whether or not the form closes.
        GBL_Appli.GetActiveDocument.ModifiedFlag = False

        Dim i As Short
        Dim ErrMsg As String
        Dim answer As Short

        Dim ansFlg As Short
        ansFlg = 0

        Dim errFlg As Short
        errFlg = 0
        ' A missing model number (IERR(2) = 1) takes precedence and gets its own message.
        ' Otherwise any flag from 1 to 21 set to 1 gives the mismatch message; for example,
        ' IERR(2) = 0 and IERR(14) = 1 give errFlg 1. If the user picks Cancel in the message box,
        ' ansFlg stays 0 and the form stays open.
        If IERR(2) = 1 Then
            errFlg = 2
        Else
            For i = 1 To 21
                If IERR(i) = 1 Then
                    errFlg = 1
                    Exit For
                End If
            Next i
        End If
        If errFlg = 0 Then
            ansFlg = 1
        Else
            If errFlg = 1 Then
                ErrMsg = "選定図表の諸元値と異なる値が存在しますが" & vbCr & "終了してよろしいですか。"
            Else
                ErrMsg = "形番が選定されていませんが終了してよろしいですか。"
            End If
            answer = MsgBox(ErrMsg, MsgBoxStyle.OkCancel Or MsgBoxStyle.Exclamation, Me.Text)
            If answer = MsgBoxResult.Ok Then
                ansFlg = 1
            End If
        End If


        If ansFlg = 1 Then

            '選定状態を設定
            If IDSP = APPID_KEITOU Then
                GBL_KEITOU.SenteiFlag = 1
            Else
                ' Zones whose DirectNo is -1 are never marked as selected.
                If ROOMZONE.Zone(ACPNum - 1).DirectNo <> -1 Then
                    ROOMZONE.SenteiFlag(ACPNum - 1) = 1
                End If
            End If

            '-------------------------------------------------
            'ACP用画面データを保存
            ACPDATA_(ACPNum) = ACPDATA.Clone()

            '-------------------------------------------------
            '部屋データへ再セット
            Call SetACP_RoomData(ROOMDATA, ROOMZONE, ACPDATA_)

            p_LastCond = 1

            '--- 2003.09.04 Add Start --------- (E1周改造)
            ExitMPacSui = p_LastCond
            '--- 2003.09.04 Add End   --------- (E1周改造)

            If IDSP = APPID_KEITOU Then

                'ファイルへ書き込み
                Call WriteKeitouInf(GBL_KEITOU)

                'AceMPac画面を終了
                Dim ret As Short
                ret = ExitAceMPac()

                '連続入力時は2を降ろす

                GBL_CHAINFLAG = (GBL_CHAINFLAG \ 10) * 10

                '空調ゾーン選択画面を表示
                frmMSelRoom.Close()

                Call frmMSelKeito.EndChildForm(True)

            Else
                Call frmMInpRoom.ExitACP(ACPNum, p_LastCond)
            End If
			
            Me.Close()
        End If

        GBL_Appli.GetActiveDocument.ModifiedFlag = True

        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()
        GBL_Appli.GetActiveDocument.ModifiedFlag = True
    End Sub


	Private Sub cmdSantei_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSantei.Click
		Dim ret As Short
		Dim i As Short
		
		On Error GoTo ErrorHandler 
		GBLDebugTrace.ZZStart("frmMACPSui:cmdSantei_Click")
		
		'形番の自動算定
		i = 2
		IERR(2) = 0
		ACPDATA.Machine.Kataban = ""
		Dim KanriNoE As Short
		
		'機器選定を行う
		ret = SelectACP(ACPDATA, ACPSDR, KanriNoE)
		
		' KanriNoE -1 means SelectACP found no unit. The compressor power is zeroed together with
		' the mark, as ACPWCP does.
		If KanriNoE = - 1 Then
			
			'選定なしの場合のマーク設定
			IERR(2) = 1
			ACPDATA.Machine.Kataban = "********"
			ACPDATA.Machine.CompreskW = 0
			
		Else
			
            ' Only for itype 4 are the steam figures overwritten: with no humidifier they are
            ' zeroed, otherwise they are copied from the Hum2 and HukW2 results.
            If itype = 4 Then
                If ACPDATA.Plan.StSyurui = 0 Then
                    '蒸発器なしの場合
                    ACPDATA.Machine.Steam = 0
                    ACPDATA.Machine.StkW = 0
                Else
                    '蒸発器ありの場合
                    ACPDATA.Machine.Steam = ACPSDR.Hum2
                    ACPDATA.Machine.StkW = ACPSDR.HukW2
                End If
            End If
			
		End If
		
		
		'機器選定一覧表示
		Dim wERR As Short
        ' The list is redrawn whether or not a unit was found, so the marks set above show up at
        ' once.
        wERR = ACPSDisp(itype, IDSP, 0, YK, XK, ACPDATA, ACPSDR, IERR) 'IDSP APPID_KEITOU 2 APPID_BMC 4

        Exit Sub
ErrorHandler: 
		GBLDebugTrace.TraceBack()
    End Sub


    Public Sub Activate_Renamed() 'UPGRADE_NOTE: Activate は、Activate_Renamed にアップグレードされました。

        Dim ret As Short


        On Error GoTo ErrorHandler
        GBLDebugTrace.ZZStart("frmMACPSui:Init")

        '----------------------------------------
        '時刻選択のコンボボックス追加
        With cboOAHour
            ' The hour list is rebuilt on every activation. The default 14時 (index 2) is set while
            ' PVT_FrmActivateFlag is still 0, so cboOAHour_SelectedIndexChanged does not react to
            ' it and RecalGaiki is not called.
            .Items.Clear()
            .Items.Add("９時 ")
            .Items.Add("12時 ")
            .Items.Add("14時 ")
            .Items.Add("16時 ")

            .SelectedIndex = 2 'デフォルトは14時
        End With


        '----------------------------------------
        'ACP表示・入力画面用初期設定

        ret = ACPWCP(ACPDATA, ROOMDATA, ROOMZONE)
        Call Resize_Renamed()
		
		System.Windows.Forms.Application.DoEvents()
		tabMACP.Visible = True
		pnlMACP(0).Enabled = True
        frmACE.MDIEnabled = True
		Me.Activate()
        ' Set last so the input handlers come to life only once ACPWCP has filled ACPDATA. If any
        ' earlier step raises an error, the handler is reached first and the flag stays 0.
        PVT_FrmActivateFlag = 1
        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' Prepares the screen data. It sets itype, the key-in coordinates, clears the error flags and
    ''' reads the DB/WB conditions. Next it either reselects the equipment or loads the saved
    ''' selection into the clone tACPDATA, and copies that clone back only when a unit was found.
    ''' Any negative return from GetDBWB, SelectACP or LoadACP jumps to ErrorExit, skips ACPKDisp
    ''' and is returned to the caller. Otherwise it returns 0.
    ''' </summary>
    Private Function ACPWCP(ByRef a_ACPDATA As ACPInformRec, ByRef RCR As RoomConditionRec, ByRef RZR As RoomZoneRec) As Short

        Dim ret As Short
        Dim tACPDATA As ACPInformRec
        Dim i As Short
        Dim DBWBF As Short
        Dim kanrino As Short
        Dim ErrorStatus As Short

        ErrorStatus = 0

        GBLDebugTrace.ZZEnt("ACPWCP")

        itype = a_ACPDATA.Syurui

        Call SetInputDataXY("WCPP2KeyInX", XK)
        Call SetInputDataXY("WCPP2KeyInY", YK)

        'エラークリア
        For i = 1 To 21
            IERR(i) = 0
        Next i

        '--- 2003.07.11 Add Start --- (E1周改造)
        '空調機コード処理追加
        If a_ACPDATA.Machine.Kataban = "********" Then
            IERR(2) = 1
        End If
        '--- 2003.07.11 Add End   --- (E1周改造)

        If IDSP = APPID_KEITOU Then
            DBWBF = 3
        Else
            DBWBF = 4
        End If
        ret = GetDBWB(DBWBF, 0, a_ACPDATA, RCR, RZR)         'P2,P3は外気条件、P4は室内条件
        If ret < 0 Then
            ErrorStatus = ret
            GoTo ErrorExit
        End If

        tACPDATA = a_ACPDATA.Clone()
        kanrino = 0
        ' Reselection happens only when all four conditions hold: the system is not yet selected,
        ' the zone has a DirectNo other than -1, the zone is not yet selected and ChkSanteiTaishou
        ' accepts it. Because And does not short-circuit, ChkSanteiTaishou is evaluated even when
        ' an earlier condition is already false.
        If GBL_KEITOU.SenteiFlag = 0 And RZR.Zone(ACPNum - 1).DirectNo <> -1 And RZR.SenteiFlag(ACPNum - 1) = 0 _
            And ChkSanteiTaishou(RZR.Zone(ACPNum - 1)) = True Then
            '再選定する場合
            '機器選定を行う
            ret = SelectACP(tACPDATA, ACPSDR, kanrino)
            If ret < 0 Then
                ErrorStatus = ret
                GoTo ErrorExit
            End If
        Else
            '保存してあるデータを読み込む
            ret = LoadACP(tACPDATA, ACPSDR, kanrino)
            If ret < 0 Then
                ErrorStatus = ret
                GoTo ErrorExit
            End If
        End If

        ' When no unit is found, a_ACPDATA keeps its original values except the mark and the zero
        ' compressor power; the clone's results are discarded.
        If kanrino = -1 Then        '2003.09.08 Change

            '選定なしの場合のマーク設定
            IERR(2) = 1
            a_ACPDATA.Machine.Kataban = "********"
            a_ACPDATA.Machine.CompreskW = 0
        Else
            a_ACPDATA = tACPDATA.Clone()
        End If

        '機器選定結果をLCD表示
        Call ACPKDisp(a_ACPDATA)
		
ErrorExit: 
		ACPWCP = ErrorStatus
		
		GBLDebugTrace.ZZExit("ACPWCP " & ErrorStatus)
		Exit Function
    End Function

    Public Sub FormLoad()

        '参照方式では呼ばれない

        Dim i As Short
        Dim gr() As System.Drawing.Graphics
        On Error GoTo ErrorHandler
        GBLDebugTrace.ZZStart("frmMACPSui:Form_Load")


        Call mInitCtrlArray()

        ' Resets slots 0 to 5 of the stored array along with the working, room and selection
        ' records before any of them is loaded.
        For i = 0 To 5
            ACPDATA_(i).Initialize()
        Next i
        ACPDATA.Initialize()
        ROOMDATA.Initialize()
        ROOMZONE.Initialize()

        ACPSDR.Initialize()

        PVT_FrmActivateFlag = 0

        'AceMPacの表示を封じる OverWriteモード時のみ
        'AceMPacの場合、処理は続行される。BMCの場合、戻される。
        If IDSP = APPID_KEITOU Then
            ' Only in APPID_KEITOU mode; frmMACPSui_FormClosed undoes this with
            ' Enabled_OK_OVERWRITE on every close.
            Call frmACE.Enabled_NO_OVERWRITE()
        End If


        ' -1 stays in place until OK (1) or Cancel (0) overwrites it.
        p_LastCond = -1

        '単位表示
        ReDim gr(1)
        PVT_bmp(1) = New System.Drawing.Bitmap(picUNIT(1).Width, picUNIT(1).Height)
        gr(1) = System.Drawing.Graphics.FromImage(PVT_bmp(1))
        SmartPrint_.SmartPrint("[m^3@/h]", picUNIT(1), gr(1), New System.Drawing.Font("ＭＳ Ｐゴシック", 11), 5)
        picUNIT(1).BorderStyle = System.Windows.Forms.BorderStyle.None
        gr(1).Dispose()
        picUNIT(1).Invalidate()

        pnlMACP(1).Enabled = False
        pnlMACP(2).Enabled = False
        pnlMACP(0).Enabled = True



        ' ACPDATA must be cloned only after GetACP_RoomData has filled ACPDATA_, and the screen
        ' edits the clone, so the stored slot changes only when OK copies it back.
        Call GetACP_RoomData(ROOMDATA, ROOMZONE, ACPDATA_)

        ACPDATA = ACPDATA_(ACPNum).Clone()

        '--空調機形式コンボボックスリストの作成
        With cboKatashiki
            ' The item order here must match the index mapping in the SelectedIndexChanged
            ' handlers: Kata and CompresCTL add 1, while StSyurui and Hojo store the index as it
            ' is.
            .Items.Clear()
            .Items.Add("床置直吹形")
            .Items.Add("床置ダクト形")
        End With

        '--- 2003.02.11 Add Start --- (E1周改造)
        '--操作方式コンボボックスリストの作成
        With cbocontrol
            .Items.Clear()
            .Items.Add("on-off")
            .Items.Add("3 位置")
            .Items.Add("ｲﾝﾊﾞｰﾀｰ")
        End With
        '--- 2003.02.11 Add End   --- (E1周改造)

        '--加湿器選択コンボボックスリストの作成
        With cboKasitsuki
            .Items.Clear()
            .Items.Add("        －")
            .Items.Add("蒸気スプレー式")
            .Items.Add("パン形")
            .Items.Add("超音波形") 'V3.0
        End With

        'ヒーター選択コンボボックスリストの作成
        With cboHeater
            .Items.Clear()
            .Items.Add("       －")
            .Items.Add("温水ヒーター")
			.Items.Add("電気ヒーター")
            '--- 2002.03.01 Add Start ------- (E1周機器改造)
            .Items.Add("蒸気ヒーター")
            '--- 2002.03.01 Add End   ------- (E1周機器改造)
        End With

        '       ステート・ラインに情報を表示

        'ステート・ラインの機器名称表示
        stbHeading.Items.Item(1).Text = GBL_KEITOU.Kigou
        If IDSP = APPID_KEITOU Then '2009/5/25
            stbHeading.Items.Item(3).Text = GBL_KEITOU.Meisyou
            ' Items 4 to 9 hold the room information. They are hidden in APPID_KEITOU mode and
            ' shown in the other branch, where items 2 and 3 are hidden instead.
            For i = 5 To 10
                stbHeading.Items.Item(i - 1).Visible = False
            Next 
        Else
            'ステート・ラインの部屋情報表示
            stbHeading.Items.Item(2).Visible = False
            stbHeading.Items.Item(3).Visible = False

            For i = 5 To 10
                stbHeading.Items.Item(i - 1).Visible = True
            Next 

            stbHeading.Items.Item(5).Text = ROOMDATA.ROOM.Kigou
            stbHeading.Items.Item(7).Text = ROOMDATA.ROOM.Meisyou

            ' houi is passed to MidDelim plus one.
            stbHeading.Items.Item(9).Text = RTrim(Strf_.MidDelim(gblAce.GBL_HouiKigou, ACPDATA.houi + 1)) '2009/5/25
        End If

        'タブに機器選定ページをもってくる
        tabMACP.SelectedIndex = 0

        Picture1.BringToFront()
        tabMACP.SelectedIndex = 0

        Exit Sub
ErrorHandler:

        GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' Fills the MDI client area, keeps at least 594 pixels scaled by GBL_DPIFactorX as the layout
    ''' width and centers the tab there. The buttons, message and picture are aligned to the tab's
    ''' edges. A minimized form is left as it is.
    ''' </summary>
    Public Sub Resize_Renamed() 'UPGRADE_NOTE: Resize は、Resize_Renamed にアップグレードされました。
        '2014/12/23 ACEの時点でSelectActivateが呼ばれた自腹Resizeがまわる対策で追加
        If IsInitializing = True Then Exit Sub
        '2014/01/05 アクティブにならない案件修正
        If MyBase.WindowState <> System.Windows.Forms.FormWindowState.Minimized Then
            'メインフォームの表示域に一致させる
            Call Me.SetBounds(0, 0, frmACE.GetMdiClient().ClientRectangle.Width, frmACE.GetMdiClient().ClientRectangle.Height)

            Dim form_width As Integer
            'タブの自然幅分を最小幅として確保する
            form_width = MyBase.ClientRectangle.Width
            If form_width < 594 * GBL_DPIFactorX Then form_width = 594 * GBL_DPIFactorX

            Dim tabz_top As Integer
            Dim tabz_left As Integer

            tabz_top = tabMACP.Top
            ' For example, a form 1000 wide with a tab 594 wide gives 203. If the tab is wider
            ' than the form, the result is clamped to 0.
            tabz_left = (form_width - tabMACP.Width) / 2
            If tabz_left < 0 Then tabz_left = 0

            'タブを中央に寄せる
            Call tabMACP.SetBounds(tabz_left, tabz_top, 0, 0, System.Windows.Forms.BoundsSpecified.X Or System.Windows.Forms.BoundsSpecified.Y)
            'OKCANCELボタンの位置確定
            Call cmdCANCEL.SetBounds(tabz_left + tabMACP.Width - cmdCANCEL.Width, 0, 0, 0, System.Windows.Forms.BoundsSpecified.X)
            ' Only X is given for the buttons and the message, so their vertical positions stay as
            ' designed. Cancel lines up with the tab's right edge, and OK sits 8 scaled pixels to
            ' its left.
            Call cmdOK.SetBounds(cmdCANCEL.Left - (8 * GBL_DPIFactorX) - cmdOK.Width, 0, 0, 0, System.Windows.Forms.BoundsSpecified.X)
            'メッセージ位置確定
            Call lblErrMessage.SetBounds(tabz_left + (8 * GBL_DPIFactorX), 0, 0, 0, System.Windows.Forms.BoundsSpecified.X)
            '図ボタン位置確定
            Call Picture1.SetBounds(tabz_left + tabMACP.Width - Picture1.Width, tabz_top + (2 * GBL_DPIFactorX), 0, 0, System.Windows.Forms.BoundsSpecified.X Or System.Windows.Forms.BoundsSpecified.Y)

        End If
    End Sub

    ''' <summary>
    ''' Runs on every close path, whether OK, Cancel or another way, so the overwrite lock from
    ''' FormLoad is always released in APPID_KEITOU mode.
    ''' </summary>
    Private Sub frmMACPSui_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If IDSP = APPID_KEITOU Then
            Call frmACE.Enabled_OK_OVERWRITE()
        End If
    End Sub

    '********************************************************************************
    '
    '                           入力関連プロシージャー
    '
    '********************************************************************************

    Private Sub imnCompMotor_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles imnCompMotor.KeyDown

        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000

        ' Return runs the Leave handler, so the value is committed without moving focus.
        If KeyCode = System.Windows.Forms.Keys.Return Then
            Call imnCompMotor_Leave(imnCompMotor, New System.EventArgs())
        End If
    End Sub


    Private Sub imnCompMotor_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imnCompMotor.Leave

        '--- 2003.02.11 Add Start -------- (E1周改造)
        Dim ret As Short
        Dim ans As Object
        '--- 2003.02.11 Add End   -------- (E1周改造)

        '入力値が無効な時は前回値を表示する
        On Error GoTo ErrorHandler
        GBLDebugTrace.ZZStart("frmMACPSui:imnCompMotor_LostFocus")

        ' Has to run before the assignment so that an invalid entry is replaced with the previous
        ' value before it is stored.
        ans = TextBoxNumInvalidRange(imnCompMotor)

        '空調機条件をセット
        ' V5.0 コンプレッサー動力が0.0や0.00でも曜日タブを押すと****となるバグを修正_bug_green_06
        ACPDATA.Machine.CompreskW = imnCompMotor.Text

        'ACPSKeyInをコールしてデータチェック
        ret = ACPSKeyIn(itype, 2, 6, YK, XK, ACPDATA, ACPSDR, IERR)
        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()
    End Sub

    Private Sub imnFanMotor_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imnFanMotor.Enter
        Dim typrol(2) As Double


        On Error GoTo ErrorHandler
        GBLDebugTrace.ZZStart("frmMACPSui:imnFanMotor_GotFocus")

        'データの範囲値を求めてoDatを更新
        Call GetLimits(itype, ACPDATA, ACPSDR, 9, typrol)

        Call dispACPErrMsg(259, typrol, 0)

        Exit Sub
ErrorHandler:

        GBLDebugTrace.TraceBack()
    End Sub

    Private Sub imnFanMotor_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles imnFanMotor.KeyDown

        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000

        If KeyCode = System.Windows.Forms.Keys.Return Then
            Call imnFanMotor_Leave(imnFanMotor, New System.EventArgs())
        End If
    End Sub

    Private Sub imnHeater_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs)

        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        ' The handler is shared by the imnHeater control array, and GetCtrlIndex works out which
        ' element raised the key.
        Dim Index As Short = GetCtrlIndex(eventSender)

        If KeyCode = System.Windows.Forms.Keys.Return Then
            Call imnHeater_Leave(imnHeater(Index), New System.EventArgs())
        End If
    End Sub


    Private Sub imnHeater_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

        Dim Index As Short = GetCtrlIndex(eventSender)
        Dim ans As Object
        Dim ret As Short

        '入力値が無効な時は前回値を表示する
        On Error GoTo ErrorHandler
        GBLDebugTrace.ZZStart("frmMACPSui:imnHeater_LostFocus")


        ans = TextBoxNumInvalidRange(imnHeater(Index))

        ' Negative entries are clamped to 0 before they are stored.
        If imnHeater(Index).Text < 0 Then ' V5.0暫定
            imnHeater(Index).Text = 0
        End If

        '空調機条件をセット
        Select Case Index
            ' Only element 0 is checked with ACPSKeyIn (code 14) and colored from IERR(14).
            ' Elements 2 to 4 are stored without a check.
            Case 0
                ACPDATA.Machine.Heat = imnHeater(Index).Text

                'ACPSKeyInをコールしてデータチェック
                ret = ACPSKeyIn(itype, 2, 14, YK, XK, ACPDATA, ACPSDR, IERR)
                SetColor_.SetCOLOR(IERR(14), imnHeater(Index))
            Case 1
            Case 2
                ACPDATA.Machine.HeW = imnHeater(Index).Text
            Case 3
                ACPDATA.Machine.HeSteam = imnHeater(Index).Text
            Case 4
                ACPDATA.Machine.hekW = imnHeater(Index).Text
        End Select
        Exit Sub
ErrorHandler:

        GBLDebugTrace.TraceBack()

    End Sub


    Private Sub imnKasitsuki_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs)

        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        Dim Index As Short = GetCtrlIndex(eventSender)

        If KeyCode = System.Windows.Forms.Keys.Return Then
            Call imnKasitsuki_Leave(imnKasitsuki(Index), New System.EventArgs())
        End If
    End Sub

    Private Sub imnKasitsuki_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

        Dim Index As Short = GetCtrlIndex(eventSender)
        Dim ans As Object

        '入力値が無効な時は前回値を表示する
        ans = TextBoxNumInvalidRange(imnKasitsuki(Index))
        ' Negative entries are clamped to 0. These two values feed the consistency check in
        ' cboKasitsuki_SelectedIndexChanged, and no ACPSKeyIn call is made here.
        If imnKasitsuki(Index).Text < 0 Then ' V5.0暫定
            imnKasitsuki(Index).Text = 0
        End If

        '空調機条件をセット
        Select Case Index
            Case 0
                ACPDATA.Machine.Steam = imnKasitsuki(Index).Text
            Case 1
                ACPDATA.Machine.StkW = imnKasitsuki(Index).Text
        End Select
    End Sub


    Private Sub imnVeP_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imnVeP.Enter
        Dim typrol(2) As Double

        On Error GoTo ErrorHandler
        GBLDebugTrace.ZZStart("frmMACPSui:imnVeP_GotFocus")

        'データの範囲値を求めてoDatを更新
        Call GetLimits(itype, ACPDATA, ACPSDR, 11, typrol)

        Call dispACPErrMsg(261, typrol, 0)

        Exit Sub
ErrorHandler:

        GBLDebugTrace.TraceBack()
    End Sub

End Class
