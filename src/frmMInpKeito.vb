' Provides the window for entering a new system record or editing an existing one, working on the
' shared record gblAce.GBL_KEITOU. FormLoad must run first: it fills the control arrays and loads
' the MECH system list into krm through EF5GET. SetKeitouInf then sets the record number and the
' new-or-modify mode and copies the record into the controls. FormActivate runs its setup once and
' only then lets radio clicks be processed. OK validates the input with CheckInpKeitou, writes it
' with Modify_Keitou and refreshes frmMSelKeito, and every close reports LastCond to
' frmMSelKeito.EndChildForm. GetSyukei turns the selected radio button into a numeric aggregation
' code, and DispKeitouToControl decodes that code back into a radio selection.
Partial Friend Class frmMInpKeito
    Inherits System.Windows.Forms.Form

    'コントロール配列
    Public fraKind(3) As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Five labels bound by mInitCtrlArray; only element 4 is shown or hidden, depending on the
    ''' mode.
    ''' </summary>
    Public lblInpKeito(4) As System.Windows.Forms.Label
    ''' <summary>
    ''' Fourteen type buttons; GetSyukei maps each index to a Syukei code, and elements 11 and 12
    ''' share code 30305 and differ only in the EG value they write.
    ''' </summary>
    Public optKind(13) As System.Windows.Forms.RadioButton

    '---------------------------------------------------------------------
    '	ＰＲＩＶＡＴＥ変数定義
    '---------------------------------------------------------------------
    Private P_KeitouRecNo As Short             '対象とする系統RECNO
    ''' <summary>
    ''' True for a new record. It decides whether Modify_Keitou fills the defaults and Syukei and
    ''' whether the checkboxes may be enabled; an existing record keeps its type.
    ''' </summary>
    Private P_KindOfNew As Boolean           '系統の場合:true/新しい系統作成

    ''' <summary>
    ''' Stays 0 until FormActivate finishes. Both radio handlers ignore changes while it is 0, so
    ''' the Checked values set by DispKeitouToControl trigger no processing.
    ''' </summary>
    Private FrmActivateFlag As Short           'フォームのActivateイベント発生回数
    ''' <summary>
    ''' Passed to frmMSelKeito.EndChildForm on every close; it is set True only after a successful
    ''' OK.
    ''' </summary>
    Private LastCond As Boolean              '終了状態 : True->初期化完了/ False->初期化キャンセル

    ''' <summary>
    ''' Set by EF5GET and used as the last krm index listed by cmdRefMech_Click.
    ''' </summary>
    Private nt As Short
    ''' <summary>
    ''' Entries 1 to nt are listed for selection; a non-zero flag marks an entry as used.
    ''' </summary>
    Private krm(150) As EF5_ACE
    ''' <summary>
    ''' Index of the chosen krm entry, where 0 means none; Modify_Keitou marks this entry used after
    ''' a write.
    ''' </summary>
    Private selectKrm As Short
    ''' <summary>
    ''' While True, both resize paths return without moving anything.
    ''' </summary>
    Private IsInitializing As Boolean
    '-------------------------------------------------------------------
    '   システムメトリック
    '-------------------------------------------------------------------
    Public Declare Auto Function GetWindowLongW Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal nIndex As Int32) As Int32
    ''' <summary>
    ''' Win32 calls that WndProc uses to change the window style.
    ''' </summary>
    Public Declare Auto Function SetWindowLongW Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal nIndex As Int32, ByVal dwNewLong As Int32) As Int32

    '---------------------------------------------------------------------
    '	ウインドウズ標準処理
    '---------------------------------------------------------------------
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        ' Only the create message is intercepted; every other message goes straight to base
        ' handling.
        Select Case m.Msg
            Case &H1 'WM_CREATE
                ' Reads the style at index -16 and writes it back with the &HC00000 bits cleared,
                ' so the window gets the altered style while it is being created.
                Dim Style As UInt32 = GetWindowLongW(Me.Handle, -16)
                SetWindowLongW(Me.Handle, -16, Style And Not &HC00000)
        End Select

        ' Runs for every message, including the create message, so the form still builds normally
        ' after the style change.
        MyBase.WndProc(m)

    End Sub

    ''' <summary>
    ''' Forwards resizing to Resize_Renamed; any error is sent to the debug trace instead of being
    ''' raised.
    ''' </summary>
    Private Sub frmMInpKeito_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        On Error GoTo Form_Resize_Err

        Dim M_Proc_Name As String
        M_Proc_Name = "frmMInpKeito:Form_Resize"
        GBLDebugTrace.ZZStart(M_Proc_Name)

        ' The trace start is recorded even when the initializing guard returns early.
        If IsInitializing Then Exit Sub

        Resize_Renamed()

        Exit Sub
Form_Resize_Err:
        GBLDebugTrace.TraceBack()
    End Sub

    '-------------------------------------------------------------------------------
    '   MODULE_NAME         : 入力データのCHECK
    '
    '   MODULE_FUNCTION     : 入力データのCHECK
    '
    '   MODULE_ARGUMENT     : なし
    '   MODULE_RETURN       : 0:正常終了   1:入力エラー
    '-------------------------------------------------------------------------------
    Private Function CheckInpKeitou() As Short
        ' Returns 0 when the input passes and 1 when any check fails. Each failing check shows its
        ' own message, so the user can see up to two messages.
        CheckInpKeitou = 0

        Dim M_Module_Name As String, mess As String
        Dim check As Short, wKeiCode As String, syukei As Integer
        M_Module_Name = "CheckInpKeitou"
        GBLDebugTrace.ZZEnt(M_Module_Name)
        check = 0

        '-------------------------------------------------------------------------------
        '   系統記号のチェック
        '-------------------------------------------------------------------------------
        wKeiCode = Trim(txtKeitouKigou.Text)

        ' The duplicate check's result goes straight into the return value; only 1 counts as a
        ' duplicate here.
        CheckInpKeitou = KeitouSub.gblCheckDupKEITOU(wKeiCode, P_KeitouRecNo)
        If CheckInpKeitou = 1 Then
            mess = "同一の系統記号が他の系統に存在します。" & vbCr & "系統記号を入力しなおしてください。"
            MsgBox(mess, MsgBoxStyle.Exclamation, "系統情報の入力")
            check = 1
        End If

        '-------------------------------------------------------------------------------
        '   集計方法
        '-------------------------------------------------------------------------------
        GetSyukei(syukei)

        ' A zero code means no type button, DCU or SDU option is selected.
        If syukei = 0 Then
            mess = "集計方法は必須です。"
            MsgBox(mess, MsgBoxStyle.Exclamation, "系統情報の入力")
            check = 1
        End If

        '-------------------------------------------------------------------------------
        '  系統記号
        '-------------------------------------------------------------------------------
        If check = 0 And Trim(wKeiCode) = "" Then
            ' Runs only when no earlier check failed, so an empty code combined with a missing
            ' type gives one message, not two.
            mess = "系統記号は必須です。"
            MsgBox(mess, MsgBoxStyle.Exclamation, "系統情報の入力")
            check = 1
        End If
        ' Forces 1 once any check has failed; otherwise the return keeps what the duplicate check
        ' returned.
        If check = 1 Then CheckInpKeitou = 1

        GBLDebugTrace.ZZExit(M_Module_Name & " " & CStr(CheckInpKeitou))
    End Function

    '-------------------------------------------------------------------------------
    '   MODULE_NAME         : 系統の修正
    '
    '   MODULE_FUNCTION     : 対象とする系統の修正
    '
    '   MODULE_ARGUMENT     : なし
    '   MODULE_RETURN       : Integer(0:正常終了  -1:DB-Error  1:入力エラー)
    '-------------------------------------------------------------------------------
    Private Function Modify_Keitou() As Short
        ' Copies the form into gblAce.GBL_KEITOU, fills the defaults for new records, sets EG from
        ' the type, writes the record and returns a negative value on a database error, otherwise
        ' 0.
        Modify_Keitou = 0

        Dim M_Module_Name As String
        Dim wSyukei As Integer
        Dim rcode As Short
        Dim wLogD As Integer
        M_Module_Name = "Modify_Keitou"
        GBLDebugTrace.ZZEnt(M_Module_Name)

        '-------------------------------------------------------------------------------
        gblAce.GBL_KEITOU.Kigou = txtKeitouKigou.Text
        gblAce.GBL_KEITOU.Meisyou = txtKeitouMeisyou.Text
        '-------------------------------------------------------------------------------
        If P_KindOfNew = True Then
            ' For new records only; an existing record keeps its stored Syukei because the type
            ' buttons are hidden in that mode.
            GetSyukei(wSyukei)    '集計方法
            gblAce.GBL_KEITOU.Syukei = wSyukei
            gblAce.GBL_KEITOU.PrintFG = 0
            gblAce.GBL_KEITOU.RoomNum = 0
            gblAce.GBL_KEITOU.SenteiFlag = 0
            gblAce.GBL_KEITOU.MultiFlag = 0
            '-------------------------------------------------------------------------------
            '   外調機
            '-------------------------------------------------------------------------------
            gblAce.GBL_KEITOU.Gaichoki = 0
            ' Gaichoki is 1 for chkHeiyo_0. With chkHeiyo_1 it is 2 for unit option 2, 3 for unit
            ' option 3 and 1 for anything else, so chkHeiyo_1 with unit option 1 gives 1.
            If _chkHeiyo_0.Checked = True Then
                gblAce.GBL_KEITOU.Gaichoki = 1
            ElseIf _chkHeiyo_1.Checked = True Then
                If optGHPGUnit_2.Checked = True Then
                    gblAce.GBL_KEITOU.Gaichoki = 2
                ElseIf optGHPGUnit_3.Checked = True Then
                    gblAce.GBL_KEITOU.Gaichoki = 3
                Else
                    gblAce.GBL_KEITOU.Gaichoki = 1
                End If
            End If
            '-------------------------------------------------------------------------------
            '-------------------------------------------------------------------------------
            gblAce.GBL_KEITOU.SenteiFlagGU = 0
            gblAce.GBL_KEITOU.GaichokiFlag = 0
            ' Either large-temperature-difference box sets the flag; mEnabledChkDOndo clears the
            ' box that doesn't fit the current type, so only the relevant one counts.
            gblAce.GBL_KEITOU.OndosaFlag = IIf(_chkDaiondo_0.Checked = True Or _chkDaiondo_1.Checked = True, 1, 0)

            gblAce.GBL_KEITOU.NaibuFlag = 0
            gblAce.GBL_KEITOU.Compact = 0
            gblAce.GBL_KEITOU.KeisanKubun = 0
            gblAce.GBL_KEITOU.ParentNo = 0
            gblAce.GBL_KEITOU.ItsType = 0
            ' Replaces the 0 above: ItsType is 1 only for type 11 with the ice-storage box
            ' checked.
            gblAce.GBL_KEITOU.ItsType = IIf(optKind(11).Checked = True And _chkHeiyo_2.Checked = True, 1, 0)
            '-------------------------------------------------------------------------------
            '  外気全量フラグ、外気負荷処理の計算方法 2004/12/21
            '-------------------------------------------------------------------------------
            gblAce.GBL_KEITOU.GaikiYusen = 0
            gblAce.GBL_KEITOU.NaibufukaKoryo = 0
            '-------------------------------------------------------------------------------


        End If

        ' Types 11 and 12 map to EG 0 and 1. Switching between them clears the selection flags
        ' here and in every zone of this system through ResetAllRoomFlag. An unchanged EG leaves
        ' the flags alone, and for an existing record DispKeitouToControl checks optKind(11 + EG),
        ' so EG stays the same.
        If optKind(11).Checked = True Then
            If gblAce.GBL_KEITOU.EG = 1 Then
                gblAce.GBL_KEITOU.SenteiFlag = 0
                gblAce.GBL_KEITOU.MultiFlag = 0
                gblAce.GBL_KEITOU.GaichokiFlag = 0
                gblAce.GBL_KEITOU.SenteiFlagGU = 0
                ResetAllRoomFlag()
            End If
            gblAce.GBL_KEITOU.EG = 0
        ElseIf optKind(12).Checked = True Then
            If gblAce.GBL_KEITOU.EG = 0 Then
                gblAce.GBL_KEITOU.SenteiFlag = 0
                gblAce.GBL_KEITOU.MultiFlag = 0
                gblAce.GBL_KEITOU.GaichokiFlag = 0
                gblAce.GBL_KEITOU.SenteiFlagGU = 0
                ResetAllRoomFlag()
            End If
            gblAce.GBL_KEITOU.EG = 1
        End If

        ' DiscrimNo is captured before the write, because WriteKeitouInf may change the record.
        wLogD = gblAce.GBL_KEITOU.DiscrimNo
        ' A negative result is returned as the DB error code, and nothing further is updated.
        rcode = WriteKeitouInf(gblAce.GBL_KEITOU)     '書き込み
        If rcode < 0 Then
            Modify_Keitou = rcode  'DB Error
        Else
            ' The written record's number is kept, so a new record's number is known for later
            ' calls.
            P_KeitouRecNo = gblAce.GBL_KEITOU.RecNo
            GBL_Appli.GetActiveDocument.ModifiedFlag = True
            '####ADD 2002.03.06 ####################################################################
            If wLogD = -1 And Me.selectKrm > 0 Then
                ' Only when DiscrimNo was -1 before the write and a MECH entry was picked: that
                ' entry is flagged used and the whole list is written back with EF5PUT.
                Me.krm(Me.selectKrm).flag = 1
                rcode = EF5PUT(nt, krm)
            End If
            '############################################################################################
        End If


        GBLDebugTrace.ZZExit(M_Module_Name & " " & CStr(Modify_Keitou))
    End Function

    '-------------------------------------------------------------------------------
    '   MODULE_NAME         : 集計方法の取得
    '
    '   MODULE_FUNCTION     : 集計方法の取得
    '
    '   MODULE_ARGUMENT     : sy 集計方法(0:未選択)
    '   MODULE_RETURN       : なし
    '-------------------------------------------------------------------------------
    Private Sub GetSyukei(ByRef sy As Integer)
        ' Returns 0 when nothing is selected. Codes read as category (code \ 10000), group ((code
        ' Mod 10000) \ 100) and item (code Mod 100); for example optKind(5) gives 30103, which is
        ' category 3, group 1, item 3. Later tests override earlier ones, so DCU (50101) and SDU
        ' (60101) win if they are checked together with a type button.
        Dim M_Module_Name As String

        M_Module_Name = "GetSyukei"
        GBLDebugTrace.ZZEnt(M_Module_Name)

        sy = 0
        If optKind(0).Checked Then sy = 20101
        If optKind(1).Checked Then sy = 20102
        If optKind(2).Checked Then sy = 20103
        If optKind(3).Checked Then sy = 30101
        If optKind(4).Checked Then sy = 30102
        If optKind(5).Checked Then sy = 30103
        If optKind(6).Checked Then sy = 30104
        If optKind(7).Checked Then sy = 30201
        If optKind(8).Checked Then sy = 30202
        If optKind(9).Checked Then sy = 30203
        If optKind(10).Checked Then sy = 30204
        If optKind(11).Checked Then sy = 30305
        If optKind(12).Checked Then sy = 30305
        If optKind(13).Checked Then sy = 10101
        ''''D-uint
        If optDCU.Checked Then sy = 50101
        If optSDU.Checked Then sy = 60101

        GBLDebugTrace.ZZExit(M_Module_Name)
    End Sub

    '-------------------------------------------------------------------------------
    '   MODULE_NAME         : 系統情報の修正
    '
    '   MODULE_FUNCTION     : 系統情報の修正
    '
    '   MODULE_ARGUMENT     :
    '   MODULE_RETURN       : なし
    '-------------------------------------------------------------------------------
    Public Sub SetKeitouInf(ByRef a_KeitouRecNo As Short, ByRef a_KindOfNew As Boolean)
        ' Must follow FormLoad, because DispKeitouToControl uses the optKind array that FormLoad
        ' builds; the ByRef arguments are only read.
        P_KeitouRecNo = a_KeitouRecNo
        'P_KindOfNewについては、
        'True:新規追加  False:既存系統の修正
        P_KindOfNew = a_KindOfNew

        Call DispKeitouToControl()
    End Sub

    '-------------------------------------------------------------------------------
    '   MODULE_NAME         : 系統情報をコントロールへセット
    '
    '   MODULE_FUNCTION     : 系統情報をコントロールへセットする
    '
    '   MODULE_ARGUMENT     :
    '   MODULE_RETURN       : なし
    '-------------------------------------------------------------------------------
    Private Sub DispKeitouToControl()
        ' Decodes gblAce.GBL_KEITOU into the radio buttons and labels. New records show the full
        ' type selection, and existing records show only a read-only description of the type.
        Dim i As Short
        '-------------------------------------------------------------------------------
        '   系統記号･系統名称
        '-------------------------------------------------------------------------------
        txtKeitouKigou.Text = RTrim(gblAce.GBL_KEITOU.Kigou)
        txtKeitouMeisyou.Text = RTrim(gblAce.GBL_KEITOU.Meisyou)
        txtKeitouKigouBak.Text = txtKeitouKigou.Text
        txtKeitouMeisyouBak.Text = txtKeitouMeisyou.Text

        '-------------------------------------------------------------------------------
        '   'クリア
        '-------------------------------------------------------------------------------
        For i = 0 To 13
            ' Every option is cleared first, so a code that matches no case leaves no button
            ' selected.
            optKind(i).Checked = False
        Next i


        ''''D-uint
        optDCU.Checked = False
        optSDU.Checked = False

        ' Category 1 always maps to element 13, and category 2 maps its item number to the index,
        ' so 20103 selects element 2.
        Select Case gblAce.GBL_KEITOU.Syukei \ 10000
            Case 1
                optKind(13).Checked = True

            Case 2
                optKind(gblAce.GBL_KEITOU.Syukei Mod 100 - 1).Checked = True

            Case 3
                If gblAce.GBL_KEITOU.Syukei Mod 100 = 5 Then
                    ' An item of 5 selects element 11 or 12 by EG, so 30305 with EG 1 selects
                    ' element 12.
                    optKind(11 + gblAce.GBL_KEITOU.EG).Checked = True
                Else
                    Dim tkiki As Short
                    ' The index is 2 + (group - 1) * 4 + item, so 30204 gives 2 + 4 + 4 = 10 and
                    ' 30101 gives 3, matching GetSyukei.
                    tkiki = CShort((gblAce.GBL_KEITOU.Syukei Mod 10000) \ 100 - 1)
                    optKind(2 + tkiki * 4 + gblAce.GBL_KEITOU.Syukei Mod 100).Checked = True
                End If
                '''''D-uint

            Case 5
                optDCU.Checked = True

            Case 6
                optSDU.Checked = True

        End Select

        ' Records the first checked type index, or -1 when none is checked, which includes DCU and
        ' SDU.
        txtOptSwitch.Text = CStr(-1)
        For i = 0 To 13
            If optKind(i).Checked = True Then
                txtOptSwitch.Text = CStr(i)
                Exit For
            End If
        Next i

        If P_KindOfNew = False Then
            ' The MECH reference button stays enabled for existing records only in the category 3,
            ' item 5 branch; the other branch disables it.
            cmdRefMech.Enabled = True

            ''''D-uint
            _chkDaiondo_1.Visible = False
            ''''D-uint

            If gblAce.GBL_KEITOU.Syukei \ 10000 = 3 And (gblAce.GBL_KEITOU.Syukei Mod 100 = 5) Then
                '''''D-uint

                For i = 0 To 10
                    optKind(i).Visible = False
                Next i
                fraKind(0).Visible = False
                fraKind(1).Visible = False
                fraKind(2).Visible = False
                optKind(11).Visible = False
                optKind(12).Visible = False
                fraKind(3).Visible = False
                optKind(13).Visible = False
                lblInpKeito(4).Visible = True
                ' Shows whether Gaichoki equals 1, but the box is disabled and hidden, so it only
                ' carries the value.
                _chkHeiyo_1.Checked = (gblAce.GBL_KEITOU.Gaichoki = 1)
                _chkHeiyo_1.Enabled = False
                _chkHeiyo_1.Visible = False  '//fraKind(3)と連動する
                fraKind4.Visible = False
                optDCU.Visible = False
                optSDU.Visible = False
            Else
                cmdRefMech.Enabled = False
                lblInpKeito(4).Visible = True
                For i = 0 To 3
                    fraKind(i).Visible = False
                Next i
                For i = 0 To 13
                    optKind(i).Visible = False
                Next i

                fraKind4.Visible = False
                optDCU.Visible = False
                optSDU.Visible = False
            End If

            ' Existing records see the type as this name text, because the buttons are hidden.
            lblSyukei.Text = GetKeitouKikimei(gblAce.GBL_KEITOU.Syukei, gblAce.GBL_KEITOU.EG, False)
            If gblAce.GBL_KEITOU.ItsType = 1 Then
                ' For ice-storage systems, the "(EHP)" part of the name is extended to describe
                ' the ice-storage outdoor unit.
                lblSyukei.Text = Replace(lblSyukei.Text, "(EHP)", "(EHP-氷蓄熱式屋外機)")
            End If

            Select Case gblAce.GBL_KEITOU.Syukei \ 10000
                Case 1, 2
                    ' Categories 1 and 2 show the temperature-difference mode; category 3 shows
                    ' the outdoor-air-unit text without its title.
                    lblDOndText.Text = IIf(gblAce.GBL_KEITOU.OndosaFlag, "大温度差", "標準")
                    lblDOndText.Visible = True
                    lblDOndTitle.Visible = True

                Case 3
                    lblDOndText.Text = IIf(gblIsPacGaichoKi(gblAce.GBL_KEITOU), "外調機併用", "")
                    lblDOndText.Visible = True
                    lblDOndTitle.Visible = False

                Case Else
                    lblDOndText.Visible = False
                    lblDOndTitle.Visible = False

            End Select
            lblMPacGaichoki.Visible = False
            lblMPacGaichoki.Text = ""
            ' Checked in priority order: per-room outdoor units first, then system-wide units. The
            ' group-03 test in category 3 runs only when neither applies, and each match hides the
            ' temperature-difference labels.
            If gblIsMPacGUnitR(gblAce.GBL_KEITOU, 2) = True Then
                lblMPacGaichoki.Visible = True
                lblMPacGaichoki.Text = "外気処理ユニット（室別）"
                lblDOndTitle.Visible = False
                lblDOndText.Visible = False
            ElseIf gblIsMPacGUnitK(gblAce.GBL_KEITOU) = True Then
                lblMPacGaichoki.Visible = True
                lblMPacGaichoki.Text = "外気処理ユニット（系統）"
                lblDOndTitle.Visible = False
                lblDOndText.Visible = False
            Else
                Dim D_KEISYU As String
                ' The code passes through a String and back through CLng; for example 30301 gives
                ' category 3 and group 3, so with Gaichoki 1 the combined-unit text is shown.
                D_KEISYU = gblAce.GBL_KEITOU.Syukei

                If CLng(D_KEISYU) \ 10000 = 3 And _
                   (CLng(D_KEISYU) \ 100 Mod 100) = 3 And _
                    gblAce.GBL_KEITOU.Gaichoki = 1 Then
                    lblMPacGaichoki.Visible = True
                    lblMPacGaichoki.Text = "外調機併用（ユニット形）"
                    lblDOndTitle.Visible = False
                    lblDOndText.Visible = False
                End If

            End If

        Else
            '   新規系統の登録時
            For i = 0 To 3
                ' New records show all four groups and the DCU and SDU options, so any type can be
                ' picked.
                fraKind(i).Visible = True
            Next i
            For i = 0 To 13
                ' Elements 3 and 7 (codes 30101 and 30201) are never offered for new records.
                If i = 3 Or i = 7 Then
                    optKind(i).Visible = False
                Else
                    optKind(i).Visible = True
                End If
            Next i
            lblInpKeito(4).Visible = False
            lblDOndText.Visible = False
            lblDOndTitle.Visible = False
            lblMPacGaichoki.Visible = False
            lblMPacGaichoki.Text = ""
            '         D-uint
            fraKind4.Visible = True
            optDCU.Visible = True
            optSDU.Visible = True
        End If

    End Sub


    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCANCEL.Click
        ' A cancel closes with LastCond False, so the parent is told that nothing was saved.
        LastCond = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' An input error keeps the form open after the messages, and a write failure shows a message
    ''' and also keeps the form open.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        On Error GoTo cmdOk_Click_Err

        Dim M_Module_Name As String
        Dim check As Short

        M_Module_Name = "frmMInpKeito:cmdOK_Click"
        GBLDebugTrace.ZZStart(M_Module_Name)

        ' Lets pending UI events run before validation reads the controls.
        System.Windows.Forms.Application.DoEvents()
        check = CheckInpKeitou() 'データのチェック
        If check = 0 Then
            If Modify_Keitou() < 0 Then '追加･修正
                MsgBox("系統情報の書き込みに失敗しました。", MsgBoxStyle.Exclamation, "系統情報の入力")
                Exit Sub
            End If
            ' The parent list is refreshed only after a successful write.
            frmMSelKeito.SetKeitou()
            GBL_Appli.GetActiveDocument.ModifiedFlag = True
            ' Set before Close, because FormClosing passes LastCond to the parent.
            LastCond = True
            Me.Close()
        End If
        Exit Sub
cmdOk_Click_Err:
        GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' Only the first call does any work; later calls return at once.
    ''' </summary>
    Public Sub FormActivate()
        If FrmActivateFlag = 0 Then
            On Error GoTo Form_Activate_Err

            Dim M_Module_Name As String
            M_Module_Name = "frmMInpKeito:Init"
            GBLDebugTrace.ZZStart(M_Module_Name)

            Call Resize_Renamed()
            System.Windows.Forms.Application.DoEvents()
            txtKeitouKigou.Focus()
            ' The checkbox states are set up before the flag is raised, so radio handlers
            ' triggered by this setup are ignored.
            Call mEnabledChkHeiyo()
            Call mEnabledChkDOndo()
            FrmActivateFlag = 1 'FormActivate() 済み

        End If
        Exit Sub
Form_Activate_Err:
        GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' Builds a 1-based list of the MECH systems, marking used entries, and opens the selection
    ''' dialog; the chosen system's name replaces the system name text.
    ''' </summary>
    Private Sub cmdRefMech_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRefMech.Click
        Dim wKeiName(150) As String
        Dim wKeiKRRec(150) As Short
        Dim i As Short
        Dim knum As Short
        knum = 0
        For i = 1 To nt
            ' knum counts every entry, so it ends equal to nt, and the list stays aligned with
            ' krm.
            knum = knum + 1

            If krm(i).flag = 0 Then
                wKeiName(knum) = Trim(krm(i).names)
            Else
                ' A non-zero flag means Modify_Keitou has already linked the entry to a system, so
                ' the name gets the used suffix.
                wKeiName(knum) = Trim(krm(i).names) & "［使用済］"
            End If
            wKeiKRRec(knum) = i
        Next i
        If knum = 0 Then
            MsgBox("MECHの系統情報はありません", MsgBoxStyle.Information, My.Application.Info.ProductName)
            Exit Sub
        End If

        frmSelMechKeitou.FormLoad()
        frmSelMechKeitou.DispMechKeitou(wKeiName, knum)
        frmSelMechKeitou.ShowDialog()
        ' The dialog's index is mapped back to a krm index. wKeiKRRec(0) is never filled, so an
        ' index of 0 gives selectKrm 0 and leaves the name unchanged.
        selectKrm = wKeiKRRec(frmSelMechKeitou.getselectKrm)
        frmSelMechKeitou.Close()
        frmSelMechKeitou = Nothing
        If selectKrm > 0 Then
            txtKeitouMeisyou.Text = Trim(krm(selectKrm).names)
        End If
    End Sub


    ''' <summary>
    ''' Must run before SetKeitouInf. It binds the control arrays, resets the activation flag and
    ''' loads the MECH list into krm.
    ''' </summary>
    Public Sub FormLoad()
        On Error GoTo Form_Load_Err

        Dim M_Module_Name As String
        M_Module_Name = "frmMInpKeito:Form_Load"
        GBLDebugTrace.ZZStart(M_Module_Name)

        ' Builds the arrays and the single set of radio handlers before any code indexes optKind.
        Call mInitCtrlArray()
        FrmActivateFlag = 0

        Dim rcode As Short
        Dim i As Short

        ' All 151 entries are reset before EF5GET fills them, so entries left over from an earlier
        ' load don't remain.
        For i = 0 To 150
            krm(i).Initialize()
        Next i
        ' Also called in FormClosed, so the two calls bracket the time this form is in use.
        frmACE.Enabled_NO_OVERWRITE()
        rcode = EF5GET(nt, krm)
        selectKrm = 0

        LastCond = False

        Exit Sub
Form_Load_Err:
        GBLDebugTrace.TraceBack()
    End Sub

    Private Sub frmMInpKeito_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Cancel is copied and written back unchanged, so closing is never blocked here.
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
        Dim M_Proc_Name As String
        M_Proc_Name = "frmMInpKeito:Form_QueryUnload"
        GBLDebugTrace.ZZStart(M_Proc_Name)

        ' Runs for every close reason, so the parent is always told whether the record was saved.
        frmMSelKeito.EndChildForm(LastCond)
        eventArgs.Cancel = Cancel

    End Sub


    '-------------------------------------------------------------------------------
    '   MODULE_NAME         : ResizeForm
    '-------------------------------------------------------------------------------
    Public Sub Resize_Renamed()
        ' Stretches the form over the MDI client area and centers Picture1 in it, with a minimum
        ' width.
        If IsInitializing Then Exit Sub

        If Me.WindowState <> System.Windows.Forms.FormWindowState.Minimized Then
            ' Fills the whole MDI client area; a minimized form keeps its bounds.
            Me.SetBounds(0, 0, frmACE.GetMdiClient().ClientRectangle.Width, frmACE.GetMdiClient().ClientRectangle.Height)
            '=== 20130814 === 
            Dim x As Integer, y As Integer

            '画面の大きさを取得する
            Dim Width_Renamed As Integer = Me.ClientRectangle.Width
            ' The width used for centering is at least 594 scaled by the DPI factor; at factor 1 a
            ' 500-pixel client is treated as 594.
            If Width_Renamed < 594 * DPIUtil.GBL_DPIFactorX Then Width_Renamed = (594) * DPIUtil.GBL_DPIFactorX
            Dim Height_Renamed As Integer = Me.ClientRectangle.Height

            '子画面をウィンドウの真中に表示する
            y = (Height_Renamed - Picture1.Height) / 2
            If y < 0 Then y = 0
            x = (Width_Renamed - Picture1.Width) / 2
            If x < 0 Then x = 0
            Picture1.SetBounds(x, y, 0, 0, System.Windows.Forms.BoundsSpecified.X Or System.Windows.Forms.BoundsSpecified.Y)

        End If
    End Sub

    Private Sub frmMInpKeito_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Repeats the call FormLoad made, so it runs again once the form is gone.
        frmACE.Enabled_NO_OVERWRITE()
    End Sub


    Private Sub optKind_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        ' Only the button that becomes checked is processed; the unchecked partners return here.
        If eventSender.Checked Then
            ' The index comes from the sender control itself, so one handler serves all fourteen
            ' buttons.
            Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(eventSender)
            If FrmActivateFlag = 1 Then
                On Error GoTo Form_Activate_Err

                Dim M_Module_Name As String, syukei As Integer
                Dim i As Short

                M_Module_Name = "frmMInpKeito:optKind_Click " & CStr(Index)
                GBLDebugTrace.ZZStart(M_Module_Name)

                ' Clears every other type button, so exactly one stays selected even where buttons
                ' sit in different group boxes; each cleared button fires this handler with
                ' Checked False and returns.
                If optKind(Index).Checked Then
                    For i = 0 To 13
                        If i <> Index Then
                            If optKind(i).Checked Then
                                optKind(i).Checked = False
                            End If
                        End If
                    Next i

                    ''''D-uint
                    optSDU.Checked = False
                    optDCU.Checked = False
                    '''''D-uint
                    'MUイベントを防ぐ
                    GetSyukei(syukei)
                    If syukei > 0 Then
                        ' EG 1 is passed for element 12 and 0 otherwise, so the shared code 30305
                        ' gets the matching name.
                        lblSyukei.Text = GetKeitouKikimei(syukei, IIf(optKind(12).Checked, 1, 0), False)
                    Else
                        lblSyukei.Text = ""
                    End If
                End If

                Call mEnabledChkHeiyo()
                Call mEnabledChkDOndo()

            End If
        End If
        Exit Sub
Form_Activate_Err:
        GBLDebugTrace.TraceBack()
    End Sub


    ''' <summary>
    ''' Does the same work as the type handler for the DCU and SDU options: it clears all type
    ''' buttons and keeps only one of the pair checked.
    ''' </summary>
    Private Sub optKind_CheckedChanged2(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optSDU.CheckedChanged, optDCU.CheckedChanged
        If eventSender.Checked Then
            Dim syukei As Integer
            If FrmActivateFlag = 1 Then
                On Error GoTo Form_Activate_Err

                Dim M_Module_Name As String
                Dim i As Short

                M_Module_Name = "frmMInpKeito:optKind_Click "
                GBLDebugTrace.ZZStart(M_Module_Name)

                For i = 0 To 13
                    optKind(i).Checked = False
                Next i
                If optDCU.Checked = True Then
                    optSDU.Checked = False
                ElseIf optSDU.Checked = True Then
                    optDCU.Checked = False
                End If

                If eventSender.Checked = True Then
                    GetSyukei(syukei)   '集計方法
                    If syukei > 0 Then
                        ' DCU and SDU names are always looked up with EG 0.
                        lblSyukei.Text = GetKeitouKikimei(syukei, 0, False)
                    Else
                        lblSyukei.Text = ""
                    End If
                End If

                Call mEnabledChkHeiyo()
                Call mEnabledChkDOndo()

            End If
            Exit Sub
Form_Activate_Err:
            GBLDebugTrace.TraceBack()
        End If
    End Sub


    '外調機入力（Subフォームに配置）
    Private Sub mEnabledChkHeiyo()
        ' Everything is disabled first; existing records return here, leaving all of it disabled,
        ' because the type can't change.
        _chkHeiyo_0.Enabled = False
        _chkHeiyo_1.Enabled = False

        _chkHeiyo_2.Enabled = False '//氷蓄熱

        optGHPGUnit_1.Enabled = False
        optGHPGUnit_2.Enabled = False
        optGHPGUnit_3.Enabled = False
        If Not P_KindOfNew Then Exit Sub        '//既存以外書き込み可能

        '------------------------------------------------
        '   修正時の設定は別途処理
        '------------------------------------------------
        If optKind(7).Checked Or optKind(8).Checked Or _
            optKind(9).Checked Or optKind(10).Checked Then
            ' Types 7 to 10 (group 02 in category 3) allow only chkHeiyo_0. The other boxes are
            ' cleared because Modify_Keitou reads their Checked values even when they are
            ' disabled.
            _chkHeiyo_0.Enabled = True
            _chkHeiyo_1.Checked = False

            _chkHeiyo_2.Checked = False '//氷蓄熱

        ElseIf optKind(11).Checked Or optKind(12).Checked Then
            ' Types 11 and 12 allow chkHeiyo_1, and only type 11 allows the ice-storage box. The
            ' unit options open only if chkHeiyo_1 is already checked.
            _chkHeiyo_1.Enabled = True
            _chkHeiyo_0.Checked = False

            _chkHeiyo_2.Checked = False '//氷蓄熱

            If optKind(11).Checked Then
                _chkHeiyo_2.Enabled = True
            End If

            If _chkHeiyo_1.Checked Then
                optGHPGUnit_1.Enabled = True
                optGHPGUnit_2.Enabled = True
                optGHPGUnit_3.Enabled = True
            End If
        Else
            ' Any other type clears all three boxes, so no stale value reaches Gaichoki or
            ' ItsType.
            _chkHeiyo_0.Checked = False
            _chkHeiyo_1.Checked = False
            _chkHeiyo_2.Checked = False '//氷蓄熱
        End If

    End Sub

    '大温度差入力（Subフォームに配置）
    Private Sub mEnabledChkDOndo()
        ' Existing records leave both boxes disabled. For new records, types 0 to 2 (category 2)
        ' allow _chkDaiondo_0 and type 13 (10101) allows _chkDaiondo_1, and each branch clears the
        ' box that doesn't apply, so OndosaFlag reflects only the current type.
        _chkDaiondo_0.Enabled = False
        _chkDaiondo_1.Enabled = False
        If Not P_KindOfNew Then Exit Sub        '//既存以外書き込み可能

        '------------------------------------------------
        '   修正時の設定は別途処理
        '------------------------------------------------
        If optKind(0).Checked Or optKind(1).Checked Or _
            optKind(2).Checked Then
            _chkDaiondo_0.Enabled = True
            _chkDaiondo_1.Checked = False
        ElseIf (optKind(13).Checked) Then
            _chkDaiondo_1.Enabled = True
            _chkDaiondo_0.Checked = False
        Else
            _chkDaiondo_0.Checked = False
            _chkDaiondo_1.Checked = False
        End If

    End Sub

    ' All Room Flag Reset (機器グループで系統を変更した場合)
    Private Sub ResetAllRoomFlag()
        ' Opens the room file for reading and the zone file for reading and writing. For each room
        ' whose DiscrimNo matches the current system and whose zone number is positive, it clears
        ' SenteiFlag(0..4) and SenteiFlagGU in that zone record.
        Dim rmCount As Short = 0
        Dim fno, ZoneRecs As Short
        Dim wRm As typAcr.RoomConditionRec
        wRm.Initialize()
        Dim wZone As typAcz.RoomZoneRec
        wZone.Initialize()
        Dim RmRecs As Short
        Dim filename As String
        Dim omode As String
        Dim reclen As Integer
        Dim i As Short

        filename = gblAce.GBL_WorkingDirectory & ".ROM"
        omode = "RAND_R"
        reclen = typAcr.RoomConditionRecLength
        fno = FILOPEN.FileOpenMan(filename, omode, reclen)
        ' If the room file fails to open, nothing is changed.
        If fno < 0 Then
            rmCount = -1
            Exit Sub
        Else
            ' The record count is the file length divided by the record length; records are read
            ' by 1-based number.
            RmRecs = LOF(fno) / typAcr.RoomConditionRecLength
            filename = gblAce.GBL_WorkingDirectory & ".ZON"
            omode = "RAND_RW"
            reclen = typAcz.RoomZoneRecLength
            ZoneRecs = FILOPEN.FileOpenMan(filename, omode, reclen)
            ' ZoneRecs holds the zone file's number. If that file fails to open, the room file is
            ' closed and nothing is written.
            If ZoneRecs < 0 Then
                FileClose(fno)
                rmCount = -1
                Exit Sub
            Else
                For i = 1 To RmRecs
                    wRm.ROOM.Kai = ""
                    wRm.ROOM.Kigou = ""
                    wRm.ROOM.Meisyou = ""
                    FileGet(fno, wRm, i)
                    ' Rooms without a zone (ZoneRecNo 0 or below) are skipped, and a zone shared
                    ' by several rooms is simply cleared again.
                    If wRm.ACN.DiscrimNo = gblAce.GBL_KEITOU.DiscrimNo And wRm.ZoneRecNo > 0 Then
                        FileGet(ZoneRecs, wZone, wRm.ZoneRecNo)
                        For j As Short = 0 To 4
                            wZone.SenteiFlag(j) = 0
                        Next j
                        wZone.SenteiFlagGU = 0
                        FilePut(ZoneRecs, wZone, wRm.ZoneRecNo)
                    End If
                Next
                FileClose(fno)
                FileClose(ZoneRecs)
                rmCount = 0
                Exit Sub
            End If
        End If

    End Sub

    Private Sub txtKeitouMeisyou_KeyDown(ByVal sender As Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtKeitouMeisyou.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        ' Enter runs the same length check as leaving the box.
        If KeyCode = 13 Then MaxLength.TextMaxLength(sender)
    End Sub

    Private Sub txtKeitouMeisyou_KeyPress(ByVal sender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtKeitouMeisyou.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        MaxLength.MaxLengthCheck((sender), KeyAscii)
        eventArgs.KeyChar = Chr(KeyAscii)
        ' A KeyAscii of 0 after the length check marks the key as handled, so it is not inserted.
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub txtKeitouMeisyou_Leave(ByVal sender As Object, ByVal eventArgs As System.EventArgs) Handles txtKeitouMeisyou.Leave
        MaxLength.TextMaxLength(sender)
    End Sub


    '=== 20140714 追加 ===
    Private Sub _chkHeiyo_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _chkHeiyo_1.CheckedChanged
        On Error GoTo Err_
        GBLDebugTrace.ZZStart("frmMInpKeito:_chkHeiyo_1_CheckedChanged")
        ' The unit options are enabled only for type 11 or 12 with chkHeiyo_1 checked; for
        ' example, type 11 with the box unchecked disables all three.
        Me.optGHPGUnit_1.Enabled = (Me.optKind(11).Checked Or Me.optKind(12).Checked) And Me._chkHeiyo_1.Checked
        Me.optGHPGUnit_2.Enabled = Me.optGHPGUnit_1.Enabled
        Me.optGHPGUnit_3.Enabled = Me.optGHPGUnit_1.Enabled
        Exit Sub
Err_:
        GBLDebugTrace.TraceBack()
    End Sub


    Private Sub mInitCtrlArray()
        GBLDebugTrace.ZZEnt("mInitCtrlArray")

        ' Binds the designer controls into the arrays by index; GetSyukei and DispKeitouToControl
        ' depend on this exact order.
        fraKind(0) = _fraKind_0
        fraKind(1) = _fraKind_1
        fraKind(2) = _fraKind_2
        fraKind(3) = _fraKind_3
        lblInpKeito(0) = _lblInpKeito_0
        lblInpKeito(1) = _lblInpKeito_1
        lblInpKeito(2) = _lblInpKeito_2
        lblInpKeito(3) = _lblInpKeito_3
        lblInpKeito(4) = _lblInpKeito_4
        optKind(0) = _optKind_0
        optKind(1) = _optKind_1
        optKind(2) = _optKind_2
        optKind(3) = _optKind_3
        optKind(4) = _optKind_4
        optKind(5) = _optKind_5
        optKind(6) = _optKind_6
        optKind(7) = _optKind_7
        optKind(8) = _optKind_8
        optKind(9) = _optKind_9
        optKind(10) = _optKind_10
        optKind(11) = _optKind_11
        optKind(12) = _optKind_12
        optKind(13) = _optKind_13
        ' Each handler is removed before it is added, so repeated FormLoad calls don't attach it
        ' twice; removing a handler that isn't attached does nothing.
        RemoveHandler _optKind_0.CheckedChanged, AddressOf optKind_CheckedChanged
        RemoveHandler _optKind_1.CheckedChanged, AddressOf optKind_CheckedChanged
        RemoveHandler _optKind_2.CheckedChanged, AddressOf optKind_CheckedChanged
        RemoveHandler _optKind_3.CheckedChanged, AddressOf optKind_CheckedChanged
        RemoveHandler _optKind_4.CheckedChanged, AddressOf optKind_CheckedChanged
        RemoveHandler _optKind_5.CheckedChanged, AddressOf optKind_CheckedChanged
        RemoveHandler _optKind_6.CheckedChanged, AddressOf optKind_CheckedChanged
        RemoveHandler _optKind_7.CheckedChanged, AddressOf optKind_CheckedChanged
        RemoveHandler _optKind_8.CheckedChanged, AddressOf optKind_CheckedChanged
        RemoveHandler _optKind_9.CheckedChanged, AddressOf optKind_CheckedChanged
        RemoveHandler _optKind_10.CheckedChanged, AddressOf optKind_CheckedChanged
        RemoveHandler _optKind_11.CheckedChanged, AddressOf optKind_CheckedChanged
        RemoveHandler _optKind_12.CheckedChanged, AddressOf optKind_CheckedChanged
        RemoveHandler _optKind_13.CheckedChanged, AddressOf optKind_CheckedChanged
        AddHandler _optKind_0.CheckedChanged, AddressOf optKind_CheckedChanged
        AddHandler _optKind_1.CheckedChanged, AddressOf optKind_CheckedChanged
        AddHandler _optKind_2.CheckedChanged, AddressOf optKind_CheckedChanged
        AddHandler _optKind_3.CheckedChanged, AddressOf optKind_CheckedChanged
        AddHandler _optKind_4.CheckedChanged, AddressOf optKind_CheckedChanged
        AddHandler _optKind_5.CheckedChanged, AddressOf optKind_CheckedChanged
        AddHandler _optKind_6.CheckedChanged, AddressOf optKind_CheckedChanged
        AddHandler _optKind_7.CheckedChanged, AddressOf optKind_CheckedChanged
        AddHandler _optKind_8.CheckedChanged, AddressOf optKind_CheckedChanged
        AddHandler _optKind_9.CheckedChanged, AddressOf optKind_CheckedChanged
        AddHandler _optKind_10.CheckedChanged, AddressOf optKind_CheckedChanged
        AddHandler _optKind_11.CheckedChanged, AddressOf optKind_CheckedChanged
        AddHandler _optKind_12.CheckedChanged, AddressOf optKind_CheckedChanged
        AddHandler _optKind_13.CheckedChanged, AddressOf optKind_CheckedChanged
        GBLDebugTrace.ZZExit("mInitCtrlArray")
    End Sub

End Class
