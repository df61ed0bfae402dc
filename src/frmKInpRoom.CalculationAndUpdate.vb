' Runs the room-condition input form of the ventilation calculation. It hides the window's caption
' bar, stretches the form over the MDI client area, and enables the EA or SA side according to the
' chosen ventilation type. It also enables the update button while any of the numbered change
' flags is set. KeisanControl copies CALCREC into GBL_CLREC and GBL_EditVentRoom, opens the child
' form for the room's calculation number and hides this form. EndChildForm then runs, copies the
' result back into CALCREC and EDT if the child form accepted it, and shows this form again.
' Koushin validates EDT and writes the system, room, zone, calculation and VSL records in that
' order.
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class frmKInpRoom
    Inherits System.Windows.Forms.Form
#Region "Win32API"

    ' ウインドウスタイル
    Private Const GWL_STYLE As Integer = (-16)

    ' キャプションバー
    Private Const WS_CAPTION As Long = &HC00000

#End Region

#Region "コントロール"
#End Region

#Region "変数宣言"


#End Region

    ''' <summary>
    ''' Message &amp;H1 is the Win32 WM_CREATE notification. At that point the style bits in
    ''' WS_CAPTION are cleared and all other style bits are kept, so the form is created without a
    ''' title bar. Every message, including this one, is still passed on to the base handler.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        'キャプションバーを隠す
        Select Case m.Msg
            Case &H1S
                SetWindowLongW(Me.Handle, GWL_STYLE, CInt(CUInt(GetWindowLongW(Me.Handle, GWL_STYLE)) And Not WS_CAPTION))
        End Select
        MyBase.WndProc(m)
    End Sub

    ''' <summary>
    ''' Skips the layout while the form is still initializing and otherwise delegates to
    ''' Resize_Renamed. Any runtime error jumps to ER, which only records a traceback.
    ''' </summary>
    Private Sub frmKInpRoom_Resize(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles Me.Resize
        Dim mekey As String
        On Error GoTo ER
        mekey = "frmKInpRoom:Form_Resize"
        GBLDebugTrace.ZZStart(mekey)

        If IsInitializing Then
            Exit Sub
        End If
        'フォームの最大化時に半分しか表示されないバグを対策
        Call Resize_Renamed()
        Exit Sub
ER:
        GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' Maps the ventilation-type combo to the panels: index 0 enables both, 1 enables only SA, 2
    ''' enables only EA. A disabled side gets greyed labels, hidden question labels and a
    ''' Control-coloured background on its system code and name boxes.
    ''' </summary>
    Private Sub EnabledES()

        Dim loop1 As Short
        Dim bEA, bSA As Boolean

        bEA = fraEA.Enabled
        bSA = fraSA.Enabled

        ' An index outside 0 to 2, such as -1 with nothing selected, matches no case and leaves
        ' both frames as they were. The two blocks below still grey out both sides in that case.
        Select Case cboKankiSyubetsu.SelectedIndex
            Case 0 '両方
                fraEA.Enabled = True
                fraSA.Enabled = True
            Case 1 'SA
                fraEA.Enabled = False
                fraSA.Enabled = True
            Case 2 'EA
                fraEA.Enabled = True
                fraSA.Enabled = False
        End Select

        If cboKankiSyubetsu.SelectedIndex = 0 Or cboKankiSyubetsu.SelectedIndex = 2 Then
            For loop1 = 0 To 3
                lblEA(loop1).Enabled = True
            Next
            lblEAQ(0).Visible = True
            lblEAQ(1).Visible = True
            cboKeitouKigou(0).BackColor = System.Drawing.SystemColors.Window
            TXTKeitouMeisyou(0).BackColor = System.Drawing.SystemColors.Window
        Else
            For loop1 = 0 To 3
                lblEA(loop1).Enabled = False
            Next
            lblEAQ(0).Visible = False
            lblEAQ(1).Visible = False
            cboKeitouKigou(0).BackColor = System.Drawing.SystemColors.Control
            TXTKeitouMeisyou(0).BackColor = System.Drawing.SystemColors.Control ' grayed background
        End If


        If cboKankiSyubetsu.SelectedIndex = 0 Or cboKankiSyubetsu.SelectedIndex = 1 Then
            For loop1 = 0 To 3
                lblSA(loop1).Enabled = True
            Next
            lblSAQ(0).Visible = True
            lblSAQ(1).Visible = True
            cboKeitouKigou(1).BackColor = System.Drawing.SystemColors.Window
            TXTKeitouMeisyou(1).BackColor = System.Drawing.SystemColors.Window
        Else
            For loop1 = 0 To 3
                lblSA(loop1).Enabled = False
            Next
            lblSAQ(0).Visible = False
            lblSAQ(1).Visible = False
            cboKeitouKigou(1).BackColor = System.Drawing.SystemColors.Control
            TXTKeitouMeisyou(1).BackColor = System.Drawing.SystemColors.Control ' grayed background
        End If

        ' Syubetu stores the index plus one, so 1 means both, 2 means SA only and 3 means EA only.
        ' Only a real change clears data. For example, choosing index 2 gives Syubetu 3, which
        ' zeroes the SA system ID and values, sets SAKigou to 10 spaces and SAMeisyou to 20
        ' spaces, and then redisplays the system data.
        If EDT.VRM.Syubetu <> cboKankiSyubetsu.SelectedIndex + 1 Then
            EDT.VRM.Syubetu = cboKankiSyubetsu.SelectedIndex + 1
            If EDT.VRM.Syubetu = 3 Then
                EDT.VRM.SAKeitouID = 0
                SAKigou = Space(10)
                SAMeisyou = Space(20)
                EDT.VRM.SAKeisan = 0
                EDT.VRM.SAKettei = 0
            ElseIf EDT.VRM.Syubetu = 2 Then
                EDT.VRM.EXKeitouID = 0
                EXKigou = Space(10)
                EXMeisyou = Space(20)
                EDT.VRM.EXKeisan = 0
                EDT.VRM.EXKettei = 0
            End If
            Call DispKTDATA(EDT, EXKigou, EXMeisyou, SAKigou, SAMeisyou)
        End If

    End Sub

    ''' <summary>
    ''' Sizes the form to the MDI client, centres Frame1 horizontally and lines the buttons up from
    ''' Frame1's right edge leftward. It does nothing while initializing or when the form is
    ''' minimized.
    ''' </summary>
    Public Sub Resize_Renamed()

        Dim i As Integer
        Dim y As Integer

        If IsInitializing Then
            Exit Sub
        End If

        If Me.WindowState <> System.Windows.Forms.FormWindowState.Minimized Then
            With Me 'UPGRADE_TODO: Me へのデフォルトのプロパティ参照に対するオブジェクトを指定する必要があります。詳細についてはクリックしてください: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                .SetBounds(0, 0, frmACE.GetMdiClient.ClientRectangle.Width, frmACE.GetMdiClient.ClientRectangle.Height)
                i = Frame1.Top
                ' The Double quotient is rounded when stored in an Integer. For example, client
                ' width 1001 and frame width 800 give 100.5, which becomes 100.
                y = (Me.ClientRectangle.Width - Frame1.Width) / 2
                ' Only X and Y are applied, so the zero width and height arguments are ignored
                ' here and in the button calls below.
                Frame1.SetBounds(y, i, 0, 0, BoundsSpecified.X Or BoundsSpecified.Y)
                ' The update button's left edge is Frame1's right edge minus cmdCANCEL's width.
                ' With y 100, frame width 800 and width 75, it lands at 825. At a DPI factor of 1,
                ' the cancel button then sits at 825 - 8 - 75 = 742, and OK sits 8 pixels further
                ' left of that.
                cmdKOUSIN.SetBounds(y + Frame1.Width - cmdCANCEL.Width, CShort(0), 0, 0, BoundsSpecified.X)
                'UPGRADE_WARNING: 間隔 に新しい動作が適用されました。詳細については、ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"' をクリックしてください。
                cmdCANCEL.SetBounds(cmdKOUSIN.Left - 8 * DPIUtil.GBL_DPIFactorX - cmdCANCEL.Width, CShort(0), 0S, 0S, BoundsSpecified.X)
                'UPGRADE_WARNING: 間隔 に新しい動作が適用されました。詳細については、ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"' をクリックしてください。
                cmdOK.SetBounds(cmdCANCEL.Left - 8 * DPIUtil.GBL_DPIFactorX - cmdOK.Width, CShort(0), 0S, 0S, BoundsSpecified.X)
                lblMessage.SetBounds(y + 8, CShort(0), 0S, 0S, BoundsSpecified.X)
            End With
        End If

    End Sub

    ''' <summary>
    ''' Selects the first combo item whose second delimited field, as returned by Strf_.MidDelim and
    ''' converted to Short, equals intKeisanNo. If no item matches, the current selection is left
    ''' unchanged.
    ''' </summary>
    Private Sub setKeisanHoushiki(ByRef intKeisanNo As Short)
        Dim i As Short
        For i = 0 To cboKeisanHoushiki.Items.Count - 1
            If CType(Strf_.MidDelim(cboKeisanHoushiki.Items(i).ToString, 2), Short) = intKeisanNo Then
                cboKeisanHoushiki.SelectedIndex = CType(i, Integer)
                Exit For
            End If
        Next

    End Sub

    'UPGRADE_NOTE: Num は更新されませんでした。詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="75E8A8D9-00A5-48CE-A1C2-60A095FA2544"' をクリックしてください。
    Private Sub SetEnabledKoushin(ByRef Num As Integer, ByRef ret As Boolean)
        ' Stores the changed state of section Num and then enables the update button if any of
        ' flags 1 to 20 is set. For example, SetEnabledKoushin(7, False) still leaves the button
        ' enabled while flag 8 is True.
        Dim i As Short
        Dim cw As Short

        KoushinFlag(Num) = ret

        cw = 0
        For i = 1 To 20 ' No1～20
            If KoushinFlag(i) = True Then
                cw = 1 ' Some Window Is Opend
                Exit For
            End If
        Next i
        If cw = 0 Then
            cmdKOUSIN.Enabled = False
        Else
            cmdKOUSIN.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Runs when a calculation child form closes. If Cond is True, the child's records in GBL_CLREC
    ''' and GBL_EditVentRoom become the form's CALCREC and EDT, CALCFLG becomes 1, and BAKROOM(3)
    ''' records the accepted change. Otherwise the calculation number is restored from BAKROOM(2),
    ''' and flag 7 reflects whether it differs from BAKROOM(1).
    ''' </summary>
    Public Sub EndChildForm(ByRef Cond As Boolean)
        Dim cnt As Short

        If Cond = True Then
            CALCFLG = 1
            ' 更新OK
            ' Flag=1 入力前のCLと同じ系統/ファンがないかチェック必要
            CALCNUM = GBL_CLNUM
            ' If GBL_CLNUM is 0 the loop does not run and CALCNUM stays 0, which later makes
            ' Koushin skip writing calculation records.
            For cnt = 1 To CALCNUM
                CALCREC(cnt) = GBL_CLREC(cnt)
            Next cnt

            'GBL_EditVentRoomの内容はそのまま？
            ' 入力を保存する
            EDT = GBL_EditVentRoom.Clone() 'UPGRADE_WARNING: オブジェクト EDT の既定のプロパティを解決できません。詳細については、 を クリックしてください。
            BAKROOM(3) = 1
        Else
            EDT.VRM.KeisanNo = CType(BAKROOM(2), Short)
            ' 更新NG
            If EDT.VRM.KeisanNo <> BAKROOM(1) Then ' 計算方法が変わっている場合
                Call SetEnabledKoushin(7, True)
            Else
                Call SetEnabledKoushin(7, False)
            End If

        End If


        ' Shows the form again after KeisanControl hid it. The layout and DoEvents run before the
        ' room data is redrawn.
        Me.Show()
        Call Resize_Renamed()
        System.Windows.Forms.Application.DoEvents()
        ' 室情報表示
        If BAKROOM(3) = 1 Then
            Call SetEnabledKoushin(8, True)
        Else
            Call SetEnabledKoushin(8, False)
        End If

        Call DispRoomData(EDT, EXKigou, EXMeisyou, SAKigou, SAMeisyou)

    End Sub

    ''' <summary>
    ''' Prepares the shared calculation state and opens the child form for the room's calculation
    ''' number. Cnd 0 means a new room. SAVEFLG 0, meaning no accepted change yet or a new room,
    ''' lets the cases seed default records and a Kaisu of 10.
    ''' </summary>
    Private Sub KeisanControl(ByRef Cnd As Short, ByRef ROMREC As typAcr.RoomConditionRec, ByRef EXKigou As String, ByRef EXMeisyou As String, ByRef SAKigou As String, ByRef SAMeisyou As String)

        Dim cnt As Short
        Dim SAVEFLG As Short

        Dim tmpROOM As typAcr.RoomConditionRec
        tmpROOM.Initialize()

        ' The MDI parent stays disabled while the child form is loaded and shown. It is re-enabled
        ' at the end of this method.
        frmACE.MDIEnabled = False

        tmpROOM = ROMREC.Clone() 'UPGRADE_WARNING: オブジェクト ROMREC の既定のプロパティを解決できません。詳細については、 を クリックしてください。


        ' All 130 slots are cleared first, so no record beyond CALCNUM survives from an earlier
        ' edit.
        For cnt = 1 To 130
            Call ClearRec(cnt, GBL_CLREC)
        Next cnt
        GBL_CLNUM = CALCNUM
        For cnt = 1 To GBL_CLNUM
            GBL_CLREC(cnt) = CALCREC(cnt) 'UPGRADE_WARNING: オブジェクト GBL_CLREC() の既定のプロパティを解決できません。詳細については、 を クリックしてください。
        Next cnt

        ' 2013/03/25 変更する時と保存されていた計算方法が同じ場合にこの処理が行われている。
        SAVEFLG = CALCFLG ' CALCFLG=1 の時は変更がある

        ' For a new room the IDs, values and Kaisu are zeroed and the structure starts empty.
        ' Forcing SAVEFLG to 0 makes every case below seed its defaults.
        If Cnd = 0 Then ' 新規登録の場合
            tmpROOM.VRM.KeisanID = 0
            tmpROOM.VRM.EXKeisan = 0 '#3.00H
            tmpROOM.VRM.EXKettei = 0 '#3.00H
            tmpROOM.VRM.SAKeisan = 0 '#3.00H
            tmpROOM.VRM.SAKettei = 0 '#3.00H
            tmpROOM.VRM.Kaisu = 0.0#
            Call Init_VCL_DATA(GBL_CLREC, 130)
            GBL_CLNUM = 0 ' 計算構造を新規データに変更
            SAVEFLG = 0
        End If

        ' UPGRADE_WARNING: オブジェクト GBL_EditVentRoom をコピーする時に書込み可能プロパティが失われます。詳細は、 をクリックしてください。
        GBL_EditVentRoom = tmpROOM.Clone() 'UPGRADE_WARNING: オブジェクト tmpROOM の既定のプロパティを解決できません。詳細については、 を クリックしてください。
        Dim sngTo As Single '#3.10
        ' The supply-air temperature is read once and used as a seed value in cases 7, 9, 12, 13
        ' and 17.
        sngTo = GBL_Bukken.sngTo ' 補給空気温度
        ' Cases 1, 6, 8 and 14 may change Kaisu on tmpROOM, so they clone it into GBL_EditVentRoom
        ' again before the child form loads. The other cases rely on the clone made just above.
        Select Case tmpROOM.VRM.KeisanNo
            Case 1
                ' 1,2,4,16はそのWindowを表示する時に、MAX1構造を作成する
                GBL_CLNUM = 0
                ' Kaisu defaults to 10 only for a new room or an unchanged calculation. A
                ' previously accepted value is kept.
                If SAVEFLG = 0 Then
                    ' 新規追加/計算式変更  '#2.45
                    tmpROOM.VRM.Kaisu = 10
                End If
                ' UPGRADE_WARNING: オブジェクト GBL_EditVentRoom をコピーする時に書込み可能プロパティが失われます。詳細は、 をクリックしてください。
                GBL_EditVentRoom = tmpROOM.Clone() 'UPGRADE_WARNING: オブジェクト tmproom の既定のプロパティを解決できません。詳細については、 を クリックしてください。
                Call frmKankiNo1.FormLoad()
                frmKankiNo1.Show()
                frmKankiNo1.Activate_Renamed()
            Case 2
                GBL_CLNUM = 0
                Call frmKankiNo2.FormLoad()
                frmKankiNo2.Show()
                frmKankiNo2.Activate_Renamed()
            Case 3
                If SAVEFLG = 0 Then
                    ' Record 1 gets RecATR 2 and fixed defaults, with DAT10 taken from
                    ' GBL_Bukken.OACO2. When SAVEFLG is 1, the records copied from CALCREC and
                    ' their count stay as they are.
                    GBL_CLREC(1).RecATR = 2 : GBL_CLREC(1).DAT8 = 0.02 : GBL_CLREC(1).DAT9 = 0.001 : GBL_CLREC(1).DAT10 = GBL_Bukken.OACO2
                    GBL_CLNUM = 1
                End If
                ' UPGRADE_WARNING: オブジェクト GBL_EditVentRoom をコピーする時に書込み可能プロパティが失われます。詳細は、 をクリックしてください。
                GBL_EditVentRoom = tmpROOM.Clone() ' 計算データがある場合はこの関数が実行された時に更新  ' #3.11A
                Call frmKankiNo3.FormLoad()
                frmKankiNo3.Show()
                frmKankiNo3.Activate_Renamed()
            Case 4
                ' #4.00C	InsDataToCL_all
                GBL_CLNUM = 1
                Call frmKankiNo4.FormLoad()
                frmKankiNo4.Show()
                frmKankiNo4.Activate_Renamed()
            Case 5
                GBL_CLNUM = 1
                Call frmKankiNo5.FormLoad()
                frmKankiNo5.Show()
                frmKankiNo5.Activate_Renamed()
            Case 6
                'frmKankiNo16を追加
                ' #3.10G 発生SNGの計算
                If SAVEFLG = 0 Then
                    tmpROOM.VRM.Kaisu = 10
                End If
                ' UPGRADE_WARNING: オブジェクト GBL_EditVentRoom をコピーする時に書込み可能プロパティが失われます。詳細は、 をクリックしてください。
                GBL_EditVentRoom = tmpROOM.Clone() 'UPGRADE_WARNING: オブジェクト tmproom の既定のプロパティを解決できません。詳細については、 を クリックしてください。
                Call frmKankiNo6.FormLoad()
                frmKankiNo6.Show()
                ' Only frmKankiNo6 receives the calculation number when it is activated.
                Call frmKankiNo6.Activate_Renamed(tmpROOM.VRM.KeisanNo)
            Case 7
                If SAVEFLG = 0 Then
                    GBL_CLREC(1).RecATR = 2 : GBL_CLREC(1).DAT8 = 40 : GBL_CLREC(1).DAT9 = sngTo : GBL_CLREC(1).DAT10 = 0
                    GBL_CLNUM = 1
                End If
                Call frmKankiNo7.FormLoad()
                frmKankiNo7.Show()
                frmKankiNo7.Activate_Renamed()
            Case 8
                If SAVEFLG = 0 Then
                    tmpROOM.VRM.Kaisu = 10
                End If
                ' UPGRADE_WARNING: オブジェクト GBL_EditVentRoom をコピーする時に書込み可能プロパティが失われます。詳細は、 をクリックしてください。
                GBL_EditVentRoom = tmpROOM.Clone() 'UPGRADE_WARNING: オブジェクト tmpROOM の既定のプロパティを解決できません。詳細については、 を クリックしてください。
                Call frmKankiNo8.FormLoad()
                frmKankiNo8.Show()
                Call frmKankiNo8.Activate_Renamed()
            Case 9
                If SAVEFLG = 0 Then
                    'UPGRADE_WARNING: オブジェクト GBL_CLREC の既定のプロパティを解決できません。 詳細について
                    GBL_CLREC(1).RecATR = 2 : GBL_CLREC(1).DAT5 = 40 : GBL_CLREC(1).DAT6 = sngTo
                    GBL_CLNUM = 1
                End If
                Call frmKankiNo9.FormLoad()
                frmKankiNo9.Show()
                Call frmKankiNo9.Activate_Renamed()
            Case 10
                If SAVEFLG = 0 Then
                    GBL_CLREC(1).RecATR = 2 : GBL_CLREC(1).DAT5 = 40 : GBL_CLREC(1).DAT6 = GBL_Bukken.sngTo8 '        温度
                    GBL_CLNUM = 1
                End If
                Call frmKankiNo10.FormLoad()
                frmKankiNo10.Show()
                Call frmKankiNo10.Activate_Renamed()
            Case 11
                If SAVEFLG = 0 Then
                    ' DAT6 is the midpoint of 40 and sngTo8, passed through Round.AROUND. For
                    ' example, sngTo8 = 20 gives (40 + 20) / 2 = 30.
                    GBL_CLREC(1).RecATR = 2 : GBL_CLREC(1).DAT5 = 47.5 : GBL_CLREC(1).DAT6 = Round.AROUND((40 + GBL_Bukken.sngTo8) / 2, 10)
                    GBL_CLNUM = 1
                End If
                Call frmKankiNo11.FormLoad()
                frmKankiNo11.Show()
                Call frmKankiNo11.Activate_Renamed()
            Case 12
                If SAVEFLG = 0 Then
                    GBL_CLREC(1).RecATR = 2 : GBL_CLREC(1).DAT5 = 40 : GBL_CLREC(1).DAT6 = sngTo
                    GBL_CLNUM = 1
                End If
                Call frmKankiNo12.FormLoad()
                frmKankiNo12.Show()
                Call frmKankiNo12.Activate_Renamed()
            Case 13
                If SAVEFLG = 0 Then
                    GBL_CLREC(1).RecATR = 2 : GBL_CLREC(1).DAT5 = 40 : GBL_CLREC(1).DAT6 = sngTo
                    GBL_CLNUM = 1
                End If
                Call frmKankiNo13.FormLoad()
                frmKankiNo13.Show()
                Call frmKankiNo13.Activate_Renamed()
            Case 14
                If SAVEFLG = 0 Then
                    tmpROOM.VRM.Kaisu = 10
                End If
                ' UPGRADE_WARNING: オブジェクト GBL_EditVentRoom をコピーする時に書込み可能プロパティが失われます。詳細は、 をクリックしてください。
                GBL_EditVentRoom = tmpROOM.Clone() 'UPGRADE_WARNING: オブジェクト tmproom の既定のプロパティを解決できません。詳細については、 を クリックしてください。
                Call frmKankiNo14.FormLoad()
                frmKankiNo14.Show()
                Call frmKankiNo14.Activate_Renamed()
            Case 15
                ' 規定しない
                Call frmKankiNo15.FormLoad()
                frmKankiNo15.Show()
                Call frmKankiNo15.Activate_Renamed()
            Case 16
                'frmKankiNo6に追加
                ' 窒素酸化物濃度が一定な場合
                If SAVEFLG = 0 Then
                    'UPGRADE_WARNING: オブジェクト GBL_CLREC の既定のプロパティを解決できません。 詳細について
                    GBL_CLREC(1).RecATR = 2 : GBL_CLREC(1).DAT8 = 35.3 : GBL_CLREC(1).DAT9 = 700 : GBL_CLREC(1).DAT10 = 12
                End If
                'UPGRADE_WARNING: オブジェクト GBL_CLNUM の既定のプロパティを解決できません。 詳細について
                If GBL_CLNUM < 2 Then
                    ' Record 2 is added whenever fewer than two records exist, even when SAVEFLG
                    ' is 1. For a new room the count is 0, so records 1 and 2 are both seeded and
                    ' the count becomes 2.
                    GBL_CLREC(2).RecATR = 1 : GBL_CLREC(2).DAT6 = 0 : GBL_CLREC(2).DAT7 = 0.15 : GBL_CLREC(2).DAT8 = 0.1 : GBL_CLREC(2).DAT9 = 0 : GBL_CLREC(2).DAT10 = 19.5 : GBL_CLREC(2).DAT11 = 0
                    GBL_CLNUM = 2
                End If
                Call frmKankiNo16.FormLoad()
                frmKankiNo16.Show()
                Call frmKankiNo16.Activate_Renamed()
            Case 17
                ' 10*10^6
                If SAVEFLG = 0 Then
                    'UPGRADE_WARNING: オブジェクト GBL_CLREC の既定のプロパティを解決できません。 詳細について
                    GBL_CLREC(1).RecATR = 2 : GBL_CLREC(1).DAT5 = 40 : GBL_CLREC(1).DAT6 = sngTo
                    GBL_CLNUM = 1
                End If
                ' 新規追加/計算式変更 '#3.00A
                Call frmKankiNo17.FormLoad()
                frmKankiNo17.Show()
                Call frmKankiNo17.Activate_Renamed()
            Case 18
                ' 10*6
                If SAVEFLG = 0 Then
                    'UPGRADE_WARNING: オブジェクト GBL_CLREC の既定のプロパティを解決できません。 詳細について
                    GBL_CLREC(1).RecATR = 2 : GBL_CLREC(1).DAT5 = 20 : GBL_CLREC(1).DAT6 = 100 : GBL_CLREC(1).DAT7 = 0
                    GBL_CLNUM = 1
                End If
                ' 新規追加/計算式変更 '#3.00A
                Call frmKankiNo18.FormLoad()
                frmKankiNo18.Show()
                Call frmKankiNo18.Activate_Renamed()
        End Select

        ' The form is hidden only after the child form is shown. EndChildForm shows it again.
        Me.Visible = False
        frmACE.MDIEnabled = True

    End Sub

    '-------------------------------------------------------------------------------
    ' 機能         : 更新処理
    '
    ' 返り           : 0=OK else error
    '
    '-------------------------------------------------------------------------------
    Private Function Koushin(ByRef Condition As Short) As Short
        ' Commits the edited room. Condition is both input and output: validation codes -1, -2 and
        ' -3 show a message and write nothing. The return value is 0, or a negative or nonzero
        ' code from the first failing write. A failed validation also returns 0, so callers must
        ' check Condition as well.
        Dim tmpZN As typAcz.RoomZoneRec
        tmpZN.Initialize()
        Dim ErrCode As Short
        Dim RET As Short
        Dim fn As Short
        Dim idx As Short
        Dim strFILENAME As String
        Dim strMODE As String
        Dim kigou As String
        ErrCode = 0
        GBLDebugTrace.ZZEnt("Koushin")
        ' 機能説明 ： 常に上書き更新エラーのときは
        '            ファイル単位で復活する(Ver3.7以降)
        '
        ' ＜該当ファイル＞
        ' 室、計算No.1-2の集計室が該当
        '   室                        ： m_oldDbRoomRec
        '   系統情報（居室）          :                         ： m_DbVentType
        '   温度（計算No.1-2）        : m_DbIOndou              ： m_DbOndou
        '   空気質（計算No.1-2）      : m_DbIKuuki              ： m_DbKuuki
        '   発生量（計算No.2）        : m_DbisngHasseiryou      ： m_DbsngHasseiryou
        '   換気量（計算No.1-2,4-10,12-18）: m_DbKAIRYO
        '                                   ： m_DbDINTERVAL
        '                                   ： m_DbKANKI
        '                                   ： m_DbKANKIDATA1
        '                                   ： m_DbKANKIDATA2
        '   集計室                    ： m_DbZoneRoom

        If Not fraEA.Enabled Then
            ' A disabled side has its system code blanked, so the code below writes no system
            ' record for it.
            EXKigou = Space(10)
        End If
        If Not fraSA.Enabled Then
            SAKigou = Space(10)
        End If

        kigou = EDT.ROOM.Kigou
        ' Check_RoomKigou sets Condition for the room code. The messages at the end handle -1 and
        ' -2.
        Check_RoomKigou(kigou, nowrec, GBL_RMDINDEX, GBL_NUMRMD, Condition)

        Dim aa As String
        aa = spdKRoom_Sheet1.Cells(0, 0).Text
        ' An empty cell at row 0, column 0 of the sheet overrides the earlier result with -3.
        If Trim(aa) = vbNullString Then Condition = -3


        If Condition = 0 Then
            ' If ROOMCHK sets a nonzero Condition, nothing is written and no message is shown,
            ' because the inner Else is empty.
            Call ROOMCHK(EDT, EXKigou, SAKigou, CALCFLG, Condition)
            ' EXKigou,EXMeisyou,SAKigou,SAMeisyou は EDT にセットされている
            '    ウインドウ表示前に呼ぶ
            If Condition = 0 Then

                ' 換気量計算は行わない
                ' 再描画は KIRoom_Close内で行う
                If ROMREC.VRM.EXKeitouID > 0 Then '#3.03 入力前の旧系統IDがある場合は参照カウントをデクリメントする
                    ' The old EX system is processed before the new one is written. Each failing
                    ' write jumps straight to PROC_EXIT, so a failure on the SA side leaves the EX
                    ' changes already written.
                    RET = WriteVKeitou_1(ROMREC.VRM.EXKeitouID, ROMREC.VRM.EXKettei, GBL_VKTINDEX, GBL_VKT)
                    If RET < 0 Then
                        ErrCode = RET
                        GoTo PROC_EXIT
                    End If
                End If

                '登録されている場合は更新、無ければ追加'#3.10FIX
                If Trim(EXKigou) = "" Then
                Else
                    ' The first argument selects the side: 1 for EX here, 2 for SA below. A blank
                    ' code skips the write.
                    RET = WriteVKeitou_2(1, EDT.VRM.EXKeitouID, EDT.VRM.EXKettei, EXKigou, EXMeisyou, GBL_VKTINDEX, GBL_NUMVKT, GBL_VKT, Condition)
                    If RET < 0 Then
                        ErrCode = RET
                        GoTo PROC_EXIT
                    End If
                End If

                If ROMREC.VRM.SAKeitouID > 0 Then '#3.03 入力前の旧系統IDがある場合は参照カウントをデクリメントする
                    RET = WriteVKeitou_1(ROMREC.VRM.SAKeitouID, ROMREC.VRM.SAKettei, GBL_VKTINDEX, GBL_VKT)
                    If RET < 0 Then
                        ErrCode = RET
                        GoTo PROC_EXIT
                    End If
                End If

                '登録されている場合は更新、無ければ追加'#3.10FIX
                If Trim(SAKigou) = "" Then
                Else
                    RET = WriteVKeitou_2(2, EDT.VRM.SAKeitouID, EDT.VRM.SAKettei, SAKigou, SAMeisyou, GBL_VKTINDEX, GBL_NUMVKT, GBL_VKT, Condition)
                    If RET < 0 Then
                        ErrCode = RET
                        GoTo PROC_EXIT

                    End If
                End If
                ' 室の計算対象/非対象フラグは変更されていない ' #3.10B
                ' Cnd=0 : 新規 =1 更新

                ' #4.50
                If ROMREC.Cond = 0 Then EDT.Cond = 2 ' 追加室
                ' ROMREC.Cond 0 becomes 2 and 1 becomes 3. Any other value leaves EDT.Cond as it
                ' is.
                If ROMREC.Cond = 1 Then EDT.Cond = 3 ' 変更室(最終更新室ではない)

                ' The calculation ID is set to the room's record number, so WRTVCL below stores
                ' the calculation records under the same number.
                EDT.VRM.KeisanID = GBL_RMDINDEX(nowrec).RecNo ' 計算構造で使用
                ' A nonzero result from PutROM is kept in ErrCode. All later writes are skipped
                ' because they sit in the Else branch.
                RET = PutROM(GBL_RMDINDEX(nowrec).RecNo, EDT) ' # 変更なしの場合の時間も考慮 6.20
                If RET <> 0 Then
                    ErrCode = RET
                Else
                    '項目名 16 => 6
                    If EDT.Cond = 3 Then ' 変更の場合

                        '4.00C	InsDataToCL_all
                        If EDT.VRM.FukaKouryo <> ROMREC.VRM.FukaKouryo Or (EDT.VRM.FukaKouryo = 1 And EDT.VRM.SAKettei <> ROMREC.VRM.SAKettei) Then
                            ' The zone flags are reset only when FukaKouryo changed, or when it is
                            ' 1 and the SA decision value changed. For example, FukaKouryo going
                            ' from 0 to 1 always triggers the reset.
                            strFILENAME = GBL_WorkingDirectory & ".ZON"
                            strMODE = "RAND_RW"
                            ' The zone file is opened for random read and write with fixed-length
                            ' records of RoomZoneRecLength. A negative handle aborts with -1.
                            fn = FileOpenMan(strFILENAME, strMODE, typAcz.RoomZoneRecLength)
                            If fn < 0 Then
                                ErrCode = -1
                                GoTo PROC_EXIT
                            End If
                            ' A zone record number of 0 means the room has no zone. In that case
                            ' the file is opened and closed without any read or write.
                            If ROMREC.ZoneRecNo > 0 Then
                                'タブの問題
                                FileGet(fn, tmpZN, ROMREC.ZoneRecNo)
                                For idx = 0 To 4
                                    tmpZN.SenteiFlag(idx) = 0
                                Next idx
                                tmpZN.SenteiFlagGU = 0
                                FilePut(fn, tmpZN, ROMREC.ZoneRecNo)
                            End If

                            FileClose(fn)

                            ' ResetMResultFlag is called only after the zone file has been closed.
                            ResetMResultFlag(ROMREC, False)
                        End If
                    End If

                    ' When CALCNUM is 0, no calculation records are written.
                    If CALCNUM > 0 Then
                        RET = WRTVCL(EDT.VRM.KeisanID, CALCREC, CALCNUM)
                        If RET < 0 Then
                            ErrCode = RET
                            GoTo PROC_EXIT

                        End If
                    End If
                    strMODE = "REC="
                    ' The room's record number is written with mode "REC=". A negative result
                    ' aborts before the display refresh.
                    RET = WriteVSL(strMODE, GBL_RMDINDEX(nowrec).RecNo)
                    If RET < 0 Then
                        ErrCode = RET
                        GoTo PROC_EXIT
                    End If

                    DispRoomDataBack(EDT, EXKigou, EXMeisyou, SAKigou, SAMeisyou)
                    ' The document is marked modified only after all writes in this branch have
                    ' succeeded.
                    GBL_Appli.GetActiveDocument().ModifiedFlag = True
                End If
            Else
            End If
        Else
            ' Each validation code has its own message box. Any other nonzero Condition, for
            ' example one set by Check_RoomKigou, shows nothing.
            If Condition = -1 Then '室名称が入っていません。
                MsgBox("室記号を入力してください。", MsgBoxStyle.Exclamation, "換気量計算　室条件入力") '名前が入っていません
            ElseIf Condition = -2 Then
                MsgBox("同一の室記号が既に存在します、再入力してください。", MsgBoxStyle.Exclamation, "換気量計算　室条件入力")
            ElseIf Condition = -3 Then
                MsgBox("階を入力してください。", MsgBoxStyle.Exclamation, "換気量計算　室条件入力")
            End If
        End If

' Every path ends here, so the trace exit always records the final error code.
PROC_EXIT:

        Koushin = ErrCode

        GBLDebugTrace.ZZExit("Koushin " & CStr(ErrCode))

    End Function

End Class
