' Loads, selects and displays the machine data for one system on this form. AceMPacM drives the
' load: it matches record numbers and orientations for the current system, reads every setting
' into ACPDATA, resets record 0 when nothing was read or the system changed, sorts records 1
' onward by room, and fills the table through the single path (ACPMTO) or the multi path
' (LoadACPMTK, then SelectACPMTK). ACPKeyInMTO2 reruns the model selection after key input. When
' no model is found, both paths set IERR(2) to 1 and store the placeholder "********" as the
' model.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class frmMACPMOut
    Inherits System.Windows.Forms.Form

    Public WithEvents _lblChuui_0 As System.Windows.Forms.Label
    Public WithEvents _lblChuui_1 As System.Windows.Forms.Label
    Public WithEvents Panel2 As System.Windows.Forms.Panel
    Public WithEvents Label26 As System.Windows.Forms.Label
    Public WithEvents Label27 As System.Windows.Forms.Label
    Public WithEvents Label28 As System.Windows.Forms.Label
    Public WithEvents _lblKataban_3 As System.Windows.Forms.Label
    Public WithEvents Label30 As System.Windows.Forms.Label
    Public WithEvents Label31 As System.Windows.Forms.Label
    Public WithEvents Label32 As System.Windows.Forms.Label
    Public WithEvents _lblrH_2 As System.Windows.Forms.Label
    Public WithEvents _lblrH_3 As System.Windows.Forms.Label
    Public WithEvents Label35 As System.Windows.Forms.Label
    Public WithEvents Label36 As System.Windows.Forms.Label
    Public WithEvents Label37 As System.Windows.Forms.Label
    Public WithEvents _lblDecide_16 As System.Windows.Forms.Label
    Public WithEvents _lblDecide_14 As System.Windows.Forms.Label
    Public WithEvents Label49 As System.Windows.Forms.Label
    Public WithEvents Label50 As System.Windows.Forms.Label
    Public WithEvents _lblDecide_17 As System.Windows.Forms.Label
    Public WithEvents _lblDecide_15 As System.Windows.Forms.Label
    Public WithEvents Label55 As System.Windows.Forms.Label
    Public WithEvents Label56 As System.Windows.Forms.Label
    Public WithEvents Label57 As System.Windows.Forms.Label
    Public WithEvents Label38 As System.Windows.Forms.Label
    Public WithEvents Label39 As System.Windows.Forms.Label
    Public WithEvents Label40 As System.Windows.Forms.Label
    Public WithEvents Label43 As System.Windows.Forms.Label
    Public WithEvents Label44 As System.Windows.Forms.Label
    Public WithEvents Label45 As System.Windows.Forms.Label
    Public WithEvents Label46 As System.Windows.Forms.Label

    ''' <summary>
    ''' On message 1, the style word at index -16 is read, its &amp;HC00000 bits are cleared, and it
    ''' is written back. This happens before the base handler runs, so the base processing already
    ''' sees the changed style.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        Select Case m.Msg
            Case 1
                Dim dwStyle As UInteger
                dwStyle = CUInt(GetWindowLongW(Me.Handle, -16))
                dwStyle = dwStyle And Not &HC00000UI
                SetWindowLongW(Me.Handle, -16, CInt(dwStyle))
                Exit Select
        End Select
        MyBase.WndProc(m)
    End Sub

    ''' <summary>
    ''' Errors jump to TraceBack instead of propagating. While IsInitializing is True, the handler
    ''' exits at once, so Resize_Renamed never runs against a form that is only partly built.
    ''' </summary>
    Private Sub frmMACPMOut_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize
        On Error GoTo ErrorHandler
        AppMain.GBLDebugTrace.ZZStart("frmMACPMOut:Form_Resize")
        If IsInitializing = True Then Exit Sub
        Call Resize_Renamed()
        Exit Sub
ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' Returns 0 on success, or the first negative code from ACPRecGetMTK, GetqmqhMT, ACPMTO,
    ''' LoadACPMTK or SelectACPMTK. Any error jumps straight to procReturn, so ACPDispMTO1 is
    ''' skipped and the table is not redrawn.
    ''' </summary>
    Private Function AceMPacM() As Short
        'データの読込
        Dim i As Short
        Dim j As Integer
        Dim iErr As Short
        Dim iRet As Short
        Dim outM As Short
        Dim outM2 As Short
        AppMain.GBLDebugTrace.ZZEnt("AceMPacM")
        iRet = 0
        Dim ToutlastFlag As Short
        ToutlastFlag = 0
        ' Every slot from 1 upward is set to -1 before ACPRecGetMTK fills RecNo and MHoui, so
        ' slots it does not fill keep -1. Slot 0 is left untouched.
        For j = 1 To VB.UBound(RecNo)
            RecNo(j) = -1
            MHoui(j) = -1
        Next j
        '*******Mread(1)
        'PCI共通サブROOMから呼ぶ時のため
        AceMPDsp.frmMACPin = Me
        'Recno、houiのマッチングチェック
        iErr = SelRoomSub.ACPRecGetMTK(GBL_KEITOU.DiscrimNo, RecNo, MHoui, ToutlastFlag)
        If iErr < 0 Then
            iRet = iErr : GoTo procReturn
        End If
        '全設定の読み込み
        Call AceMPSubM.ACPReadMTK(Me.ACPDATA, ACPNum, RecNo, MHoui, outM, ToutlastFlag)
        SelectAcpSubMulti.pvtACPI0_Back.MachineM.Kataban = Nothing
        Call SelectAcpSubMulti.pvtACPI0_Back.Initialize()

        ' Record 0 is reset when nothing was read (outM = 0) or the stored system differs from
        ' GBL_KEITOU.EG. The full set of plan defaults is written only when nothing was read.
        ' After a system change, the plan values already read are kept, but the machine totals,
        ' model and hours are cleared.
        If outM = 0 Or ACPDATA(0).Plan.EG <> GBL_KEITOU.EG Then
            ACPDATA(0).DiscrimNo = GBL_KEITOU.DiscrimNo
            ACPDATA(0).RoomRecNo = 0
            ACPDATA(0).houi = 0
            If outM = 0 Then
                ACPDATA(0).Plan.cK4 = 1.05
                ACPDATA(0).Plan.cK5 = 1.05
                ACPDATA(0).Plan.hK4 = 1.05
                ACPDATA(0).Plan.hK5 = 1.05
                ACPDATA(0).Syurui = CShort(GBL_KEITOU.Syukei Mod 100)
                ACPDATA(0).Plan.Kata = 1
                ACPDATA(0).Plan.Hz = GBL_Bukken.Hz
                ACPDATA(0).Plan.Kouteisa = 0
                ACPDATA(0).Plan.haikan = 5
                ACPDATA(0).Plan.VekW = 0
                ACPDATA(0).Plan.VeQ = 0
                ACPDATA(0).Plan.VeP = 0
            End If
            ACPDATA(0).MachineM.Kataban = "********"
            ACPDATA(0).MachineM.TotalCc = 0
            ACPDATA(0).MachineM.TotalCh = 0
            ACPDATA(0).MachineM.TotalHc = 0
            ACPDATA(0).MachineM.TotalHh = 0
            ACPDATA(0).MachineM.HeWdt = 55
            '-------------ヘッド返還能力---------------
            ACPDATA(0).MachineM.VeOkW = 0
            '------------------------------------------
            ACPDATA(0).MachineM.GASshouhiC = 0 : ACPDATA(0).MachineM.GASshouhiH = 0
            ACPDATA(0).Plan.hour = 0
            ACPDATA(0).Plan.n = 1
        End If
        '追加RMで系統を変更した際の処理
        ACPDATA(0).Plan.EG = GBL_KEITOU.EG
        'UPGRADE_NOTE: オブジェクト GBL_KEITOU.MultiFlag の既定のプロパティを解決できませんでした。 を検出してください。 詳細については、ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
        If GBL_KEITOU.MultiFlag = 0 Then ACPDATA(0).Plan.hour = -1
        iErr = GetqmqhMT(ACPDATA(0))
        If iErr < 0 Then
            iRet = iErr : GoTo procReturn
        End If

        'ラベル描画
        'UPGRADE_WARNING: 配列 RecNo の下限が、Visual Basic .NET でも 1 になりました。 その他のエラーも参照: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="0F1C9BE1-AD45-475D-AAF3-20CE0106A76B"'
        Call AceMPSubM.GetRoomKigou(GBL_SELROOM, GBL_SelRoomNum, ACPDATA, ACPNum, RNum, RKai)
        ' Sorting must come after GetRoomKigou, because ACPMSORT builds its keys from the RNum and
        ' RKai values that GetRoomKigou fills.
        Call ACPMSORT(ACPDATA, ACPNum, RNum, RKai)

        '表（スプレッド）の描画

        If GBL_KEITOU.MultiFlag = 0 Then
            iErr = ACPMTO(ACPDATA, ACPNum, RNum, outM2)
            If iErr < 0 Then
                iRet = iErr : GoTo procReturn
            End If
        Else
            iErr = SelectAcpSubMulti.LoadACPMTK(ACPDATA, ACPSDR, outM2)
            If iErr < 0 Then
                iRet = iErr : GoTo procReturn
            End If
            If ACPDATA(0).MachineM.KUMIFLAG = 1 Then
                Me._tabPageManager.ChangeTabPageVisible(3, True)
            Else
                Me._tabPageManager.ChangeTabPageVisible(3, False)
            End If
            If outM2 = -1 Then
                Me.IERR(2) = 1
                ACPDATA(0).MachineM.Kataban = "********"
            Else
                Call SetLimits(ACPSDR)
            End If
            ' In the multi path, the selection runs on cloned copies (M, with 301 slots) rather
            ' than on ACPDATA itself. The result reaches only KatabanComp, and ACPDispMTO1 still
            ' displays the data as loaded.
            Dim M(300) As typAcp.ACPMInformRec
            Dim i2 As Integer
            For i2 = 0 To ACPNum
                Call M(i2).Initialize()
                M(i2) = ACPDATA(i2).Clone()
            Next
            iErr = SelectAcpSubMulti.SelectACPMTK(M, ACPNum, ACPSDR, outM2)
            If iErr < 0 Then
                iRet = iErr : GoTo procReturn
            End If
            Call KatabanComp(M(0))
        End If
        Call ACPDispMTO1(ACPDATA)
procReturn:
        AceMPacM = iRet
        AppMain.GBLDebugTrace.ZZExit("AceMPacM " & CStr(iRet))
    End Function
    '機器キー入力の設定
    Private Function ACPKeyInMTO2(ByRef ikno As Short, ByRef a_ACPDATA() As typAcp.ACPMInformRec, ByRef a_ACPNum As Short, ByRef ACPSDR As typAcpsm.ACPMultiTSelectDataRec, ByRef a_IERR() As Short) As Short
        Dim i As Short
        Dim ncc, nHc As Double
        Dim XX(8), XXX(2) As Double
        Dim iSave As Double
        Dim outM As Short
        Dim iErr As Short

        AppMain.GBLDebugTrace.ZZEnt("ACPKeyInMTO2")

        '**入力データの作成
        Dim iRet As Short
        iRet = 0
        Dim km As Short
        km = 0
        Dim keitou As Short
        Dim kataban As String

        keitou = a_ACPDATA(0).Plan.EG
        XX(1) = a_ACPDATA(0).Plan.Kouteisa
        XX(2) = a_ACPDATA(0).Plan.haikan
        a_ACPDATA(0).Plan.Kouteisa = XX(1)
        a_ACPDATA(0).Plan.haikan = XX(2)
        a_ACPDATA(0).Plan.EG = keitou
        Call ACPDispMTO2(a_ACPDATA)
        '*****品番が変わっていて部品組が選択された場合は必ず出力する
        kataban = a_ACPDATA(0).MachineM.Kataban
        ' IERR(2) is cleared before selecting, so a failure from an earlier run does not linger
        ' once a model is found.
        a_IERR(2) = 0
        iErr = SelectAcpSubMulti.SelectACPMTK(a_ACPDATA, a_ACPNum, ACPSDR, outM)
        If iErr < 0 Then
            iRet = iErr : GoTo procReturn
        End If

        If outM = -1 Then
            a_IERR(2) = 1
            a_ACPDATA(0).MachineM.Kataban = "********"
        Else
            Call SetLimits(ACPSDR)
        End If
        ' ChkBefore is unchecked only when the model really changed and the selection succeeded. A
        ' failed selection (outM = -1) leaves the check box as it was, even though the model text
        ' became "********".
        If Trim(kataban) <> Trim(a_ACPDATA(0).MachineM.Kataban) And outM <> -1 Then ChkBefore.Checked = False
        Call KatabanComp(a_ACPDATA(0))
        ' Tab 3 is shown when the selected model has KUMIFLAG 1 or ChkBefore is still checked.
        If a_ACPDATA(0).MachineM.KUMIFLAG = 1 Or ChkBefore.Checked = True Then
            Me._tabPageManager.ChangeTabPageVisible(3, True)
        Else
            Me._tabPageManager.ChangeTabPageVisible(3, False)
        End If
        '----品番が変わっていれば出力用に数字を保存
        If Trim(kataban) <> Trim(a_ACPDATA(0).MachineM.Kataban) And outM <> -1 Then
            Dim ii2 As Short
            ' The last digit of GASkind, minus 1, picks the column. For example, GASkind 12 gives
            ' 12 Mod 10 = 2, which selects column 1 of GNC and GNH in the row given by ShohiJikyu.
            ' These values are stored only when the model changed.
            ii2 = CShort(a_ACPDATA(0).MachineM.GASkind Mod 10)
            a_ACPDATA(0).MachineM.GASshouhiC = ACPSDR.GNC(a_ACPDATA(0).MachineM.ShohiJikyu, ii2 - 1)
            a_ACPDATA(0).MachineM.GASshouhiH = ACPSDR.GNH(a_ACPDATA(0).MachineM.ShohiJikyu, ii2 - 1)
            a_ACPDATA(0).MachineM.VeOkW = ACPSDR.kW(ACPDATA(0).MachineM.ShohiJikyu)
        End If
procReturn:
        ACPKeyInMTO2 = iRet
        AppMain.GBLDebugTrace.ZZExit("ACPKeyInMTO2 " & CStr(iRet))
    End Function

    ''' <summary>
    ''' Sorts records 1 to a_ACPNum in place, keeping RNum and RKai aligned with them. Record 0 is
    ''' never moved. This is a comb sort: each pass compares entries a gap apart and swaps them when
    ''' the left key is greater.
    ''' </summary>
    Private Sub ACPMSORT(ByRef a_ACPDATA() As typAcp.ACPMInformRec, ByRef a_ACPNum As Short, ByRef RNum() As String, ByRef RKai() As String)
        '優先順位で並び替え

        Dim ACPDW, N, I, DD, Kuwada, kumiai As Double
        Dim K1 As Short
        Dim i1, i2 As Integer
        Dim sOutName As String
        Dim SKEY(300) As String
        For i1 = 1 To a_ACPNum
            ' Records with orientation 50 and room record 0 get the room code "ZZ" before their
            ' key is built.
            If a_ACPDATA(i1).houi = 50 And a_ACPDATA(i1).RoomRecNo = 0 Then
                RKai(i1) = "ZZ"
            End If
            sOutName = SelRoomSub.GetRoomSORTKey(RKai(i1))
            ' Each key joins the room sort key, the room number, and the orientation formatted by
            ' Strf with arguments 2 and 0. String comparison of these keys gives the order.
            SKEY(i1) = sOutName & RNum(i1) & Strf_.Strf(a_ACPDATA(i1).houi, 2, 0)
        Next i1
        N = a_ACPNum
        Do
            If N <= 1 Then
                N = 1
            Else
                ' The gap shrinks by a factor of 1.3, truncated. For example, 5 becomes 3, then 2,
                ' then 1, and 13 becomes 10, which is then raised to 11.
                N = Int(N / 1.3)
                If N = 9 Or N = 10 Then N = 11
            End If
            I = 0
            For DD = 1 To a_ACPNum - N
                Kuwada = DD + N
                If SKEY(CInt(DD)) > SKEY(CInt(Kuwada)) Then
                    Dim WK1 As typAcp.ACPMInformRec = a_ACPDATA(CInt(DD)).Clone()
                    a_ACPDATA(CInt(DD)) = a_ACPDATA(CInt(Kuwada)).Clone()
                    a_ACPDATA(CInt(Kuwada)) = WK1.Clone()
                    Call Swap.CSwap(RNum(CInt(DD)), RNum(CInt(Kuwada)))
                    Call Swap.CSwap(RKai(CInt(DD)), RKai(CInt(Kuwada)))
                    Call Swap.CSwap(SKEY(CInt(DD)), SKEY(CInt(Kuwada)))
                    I = 1
                End If
            Next DD
        Loop While I = 1 Or N > 1
    End Sub
End Class
