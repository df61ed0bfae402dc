' Partial form code that strips the window caption when the window is created, forwards resizes
' once initialization is over, and computes outdoor-air loads for up to five groups into the
' shared qmg matrix. It also refreshes a breakdown grid on frmMUchiwake and adapts the zone grid
' header and width to the equipment type. The equipment type in PVT_Itype is set through SetArg or
' itype before loading. It picks the ACP branch in the load calculation and is passed on when the
' breakdown is redrawn. The per-row totals in the form-level qmgForGUR array are rebuilt from zero
' on each load calculation.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

Partial Friend Class frmMInpRoom
    Inherits System.Windows.Forms.Form

    Public WithEvents lblZenKoritsu1 As System.Windows.Forms.Label
    Public WithEvents lblZenKoritsu2 As System.Windows.Forms.Label

    ''' <summary>
    ''' The style change happens before MyBase.WndProc, so the base handler already sees the window
    ''' without the caption bit; every other message passes through untouched.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        Select Case m.Msg
            Case 1 'WM_CREATE
                ' GetWindowLongW returns a signed Integer, so it is widened to UInteger before the
                ' bit mask is applied.
                Dim style As UInteger = CUInt(GetWindowLongW(Me.Handle, -16))   'GWL_STYLE
                ' Clearing bit mask &HC00000 and narrowing back with CInt leaves every other style
                ' bit as it was.
                SetWindowLongW(Me.Handle, -16, CInt(style And Not &HC00000UL))  'WS_CAPTION を外す
        End Select
        MyBase.WndProc(m)
    End Sub

    Private Sub frmMInpRoom_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize
        On Error GoTo ErrorHandler
        AppMain.GBLDebugTrace.ZZStart("frmMInpRoom:Form_Resize")
        ' Resize events raised while the form is still being built are ignored, so the layout code
        ' never runs on half-initialized controls.
        If IsInitializing Then
            Exit Sub
        End If
        ' Any runtime error in the layout routine jumps to ErrorHandler and is reported through
        ' TraceBack instead of being raised to the caller.
        Resize_Renamed()
        Exit Sub
ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' Reads and writes the same PVT_Itype field that SetArg sets, so whichever is called last
    ''' wins.
    ''' </summary>
    Public Property itype() As Short
        Get
            Return PVT_Itype
        End Get
        Set(ByVal Value As Short)
            PVT_Itype = Value
        End Set
    End Property

    '-------------------------------------------------------------------------------
    '　機能：引数の設定（FormLoadの前に呼ぶ）
    '　引数：In  AcType  :室情報の対象機器タイプ（1,2:FCU 3:空調機 4,5:全熱）
    '-------------------------------------------------------------------------------
    Public Sub SetArg(ByRef AcType As Short)
        PVT_Itype = AcType
    End Sub

    ''' <summary>
    ''' Plain accessor over PVT_LastCond with no validation of the value.
    ''' </summary>
    Public Property LastCond() As Short
        Get
            Return PVT_LastCond
        End Get
        Set(ByVal Value As Short)
            PVT_LastCond = Value
        End Set
    End Property

    '**************************************************************************
    '* <構造説明>
    '*       Private Sub CalKankiGaikiFuka(ByRef grp1dt() As Single, ByRef grp3dt(,) As Single, _
    '*                                     ByRef ROOMDATA As typAcr.RoomConditionRec, _
    '*                                     ByRef Area As Single, ByRef qm(,) As Integer, ByRef qmg(,) As Integer)
    '*
    '* <処理説明>
    '*       各ゾーン毎の外気負荷を計算する。（ただし全熱交換型であるものは対象にしない）
    '*
    '* <引数説明>
    '*       ByRef grp1dt() As Single      (In/Out)  計算条件
    '*       ByRef grp3dt(,) As Single     (In/Out)
    '*       ByRef ROOMDATA As typAcr.RoomConditionRec (In) 室定数情報を入れる構造体
    '*       ByRef Area As Single          (In)      ゾーン面積
    '*       ByRef qm(,) As Integer        (In/Out) 各グループの顕熱負荷
    '*       ByRef qmg(,) As Integer       (In/Out)  システム負荷計算用  顕熱外気負荷
    '*
    '* <備考>
    '*
    '* <履歴>  2004/7
    '*
    '**************************************************************************
    Private Sub CalKankiGaikiFuka(ByRef grp1dt() As Single, _
                                  ByRef grp3dt(,) As Single, _
                                  ByRef ROOMDATA As typAcr.RoomConditionRec, _
                                  ByRef Area As Single, _
                                  ByRef qm(,) As Integer, ByRef qmg(,) As Integer)

        ' Fills qmg in two column bands per group No from 1 to 5: columns 1 to 5 hold group values
        ' and columns 6 to 10 hold room-load values. Rows 1 to 4 hold summer sensible, rows 7 to
        ' 10 summer latent, row 11 winter sensible and row 12 winter latent. qmg needs at least 12
        ' rows and 10 columns, and Area divides every room-load share, so it must be nonzero.
        Dim rsdb, rsh, rsx As Single
        Dim rwdb, rwh, rwx As Single
        Dim grpfedmg(2) As Integer '発熱機器外気負荷顕熱
        Dim fedmg(2) As Integer  '室負荷計算用　顕熱外気負荷
        Dim No, CNT, grpno As Short
        Dim qmmax As Integer
        Dim sogoq, hsacz, fuka As Single

        '-----------------------------------------------------------------------------
        AppMain.GBLDebugTrace.ZZEnt("CalKankiGaikiFuka")
        '-----------------------------------------------------------------------------

        rsdb = ROOMDATA.RoomIn.RSDB
        rsh = ROOMDATA.RoomIn.rsh
        rsx = ROOMDATA.RoomIn.RSX

        rwdb = ROOMDATA.RoomIn.RWDB
        rwh = ROOMDATA.RoomIn.rwh
        rwx = ROOMDATA.RoomIn.RWX

        'グルーピング外気負荷集計配列の初期化
        For CNT = 0 To UBound(qmgForGUR)
            ' Totals are added with += further down, so every slot is cleared first so they start
            ' from zero.
            qmgForGUR(CNT) = 0
        Next
        For No = 1 To 5
            grpfedmg(1) = 0 : fedmg(1) = 0 : grpfedmg(2) = 0 : fedmg(2) = 0

            ' Calc 1 and 4 fill both the summer (index 1) and winter (index 2) slots; 2 and 5 fill
            ' only summer; 3 and 6 fill only winter; any other value leaves both at zero.
            If ROOMDATA.ACN.Calc = 1 Or ROOMDATA.ACN.Calc = 2 _
                Or ROOMDATA.ACN.Calc = 4 Or ROOMDATA.ACN.Calc = 5 Then
                grpfedmg(1) = Round.AROUND(grp3dt(2, No), 1)
                ' Scales the zone quantity in grp1dt(6) by this group's share of the zone area,
                ' grp3dt(1, No) / Area.
                fedmg(1) = Round.AROUND(grp1dt(6) * grp3dt(1, No) / Area, 1)
            End If

            If ROOMDATA.ACN.Calc = 1 Or ROOMDATA.ACN.Calc = 3 _
                Or ROOMDATA.ACN.Calc = 4 Or ROOMDATA.ACN.Calc = 6 Then
                grpfedmg(2) = Round.AROUND(grp3dt(2, No), 1)
                fedmg(2) = Round.AROUND(grp1dt(6) * grp3dt(1, No) / Area, 1)
            End If

            ' Only the room-load values are zeroed here; the group values in grpfedmg still
            ' produce group loads below.
            If typAck.gblIsPacGaichoKi(gblAce.GBL_KEITOU) Or PVT_IsMPacGUnitK Then
                fedmg(1) = 0 : fedmg(2) = 0 '顕熱外気負荷
            End If

            For CNT = 1 To 4
                ' Moves the outdoor value toward the room value by the percentage in grp1dt(3);
                ' for example, soX 0.018, rsx 0.010 and 50 give 0.018 - 0.5 * 0.008 = 0.014.
                sogoq = Gbl_OND.Gbl_Mech_PlanCondMan.soX(CNT - 1) - grp1dt(3) / 100.0! * (Gbl_OND.Gbl_Mech_PlanCondMan.soX(CNT - 1) - rsx)
                ' Continuing the example with grpfedmg(1) = 100 gives 833 * 100 * (0.014 - 0.010)
                ' = 333.2, which is rounded into the latent row CNT + 6.
                fuka = 833 * grpfedmg(1) * (sogoq - rsx)
                qmg(CNT + 6, No) = Round.AROUND(fuka, 1)
                qmg(CNT + 6, No + 5) = 0 '顕熱負荷は計算せず0とする
            Next CNT

            For CNT = 1 To 4
                sogoq = Gbl_OND.Gbl_Mech_PlanCondMan.soH(CNT - 1) - grp1dt(3) / 100.0! * (Gbl_OND.Gbl_Mech_PlanCondMan.soH(CNT - 1) - rsh)
                fuka = 0.33 * grpfedmg(1) * (sogoq - rsh)
                ' Total load minus the latent row just stored, so rows 1 to 4 keep only the
                ' sensible part; this is why the latent loop must run first.
                qmg(CNT, No) = Round.AROUND(fuka, 1) - qmg(CNT + 6, No)
                '各グループの外気顕熱負荷
                If PVT_Itype = 3 Then '機器設置タイプがACPのとき
                    ' For ACP, a Syukei value below 5 in its last two digits reads the plan value
                    ' from ACPDATA, otherwise from ACPMDATA, indexed by group No.
                    If gblAce.GBL_KEITOU.Syukei Mod 100 < 5 Then
                        hsacz = ACPDATA(No).Plan.hSAC(CNT - 1)
                    Else
                        hsacz = ACPMDATA(No).Plan.hSAC(CNT - 1)
                    End If
                Else
                    hsacz = Gbl_OND.Gbl_Mech_PlanCondMan.soH(CNT - 1)
                End If
                If gblAce.GBL_Bukken.GaikifukaFlag = 1 Then  '外気負荷変動ありの時
                    fuka = 0.33 * fedmg(1) * (hsacz - rsh)
                Else '外気負荷変動なしの時（室負荷を使う場合）
                    ' The two branches differ slightly: with fedmg 300 and a difference of 20,
                    ' 0.33 gives 1980 while / 3.0 gives 2000.
                    fuka = fedmg(1) * (hsacz - rsh) / 3.0
                End If
                qmg(CNT, No + 5) = Round.AROUND(fuka, 1)
                ' The same rounded value is added across all five groups, so qmgForGUR(CNT) ends
                ' up as the sum over groups for that summer row.
                qmgForGUR(CNT) += Round.AROUND(fuka, 1)
            Next CNT
            sogoq = Gbl_OND.Gbl_Mech_PlanCondMan.woX - grp1dt(4) / 100.0! * (Gbl_OND.Gbl_Mech_PlanCondMan.woX - rwx)
            ' The operands are reversed compared with summer (room minus adjusted outdoor), so the
            ' winter load is positive when the outdoor air is lower.
            fuka = 833.0! * grpfedmg(2) * (rwx - sogoq)
            qmg(12, No) = Round.AROUND(fuka, 1)
            qmg(12, No + 5) = 0 '顕熱負荷は計算せず0とする

            sogoq = Gbl_OND.Gbl_Mech_PlanCondMan.woH - grp1dt(4) / 100.0! * (Gbl_OND.Gbl_Mech_PlanCondMan.woH - rwh)
            fuka = 0.33 * grpfedmg(2) * (rwh - sogoq)
            ' As in summer, the latent row 12 is subtracted so that row 11 keeps only the sensible
            ' part.
            qmg(11, No) = Round.AROUND(fuka, 1) - qmg(12, No)

            If PVT_Itype = 3 Then '機器設置タイプがACPのとき
                If gblAce.GBL_KEITOU.Syukei Mod 100 < 5 Then
                    hsacz = ACPDATA(No).Plan.hSAH
                Else
                    hsacz = ACPMDATA(No).Plan.hSAH
                End If
            Else
                hsacz = Gbl_OND.Gbl_Mech_PlanCondMan.woH
            End If

            If gblAce.GBL_Bukken.GaikifukaFlag = 1 Then  '外気負荷変動ありの時
                fuka = 0.33 * fedmg(2) * (rwh - hsacz)
            Else
                fuka = fedmg(2) * (rwh - hsacz) / 3.0
            End If
            qmg(11, No + 5) = Round.AROUND(fuka, 1)
            ' Winter room-load totals go into slot 5 of qmgForGUR, after the four summer slots.
            qmgForGUR(5) += Round.AROUND(fuka, 1)

            With ROOMDATA.ACN
                ' With GaikiHenko = 1 the FUUW part goes to a separate row 8; otherwise it is
                ' folded into row 7 and row 8 is set to zero.
                If .GaikiHenko = 1 Then
                    grp2pdt(7, No) = Round.AROUND(.SUKIFUUW, 1) * (grp3dt(1, No) / Area) + Round.AROUND(grpfedmg(2) * (1 - grp1dt(4) / 100.0!), 1)
                    grp2pdt(8, No) = Round.AROUND(.FUUW * (1 - .KOUW / 100.0!), 1) * (grp3dt(1, No) / Area)
                Else
                    ' Both rows are scaled by the group's area share, and row 7 also adds
                    ' grpfedmg(2) reduced by the winter percentage in grp1dt(4).
                    grp2pdt(7, No) = Round.AROUND(.SUKIFUUW + .FUUW * (1 - .KOUW / 100.0!), 1) * (grp3dt(1, No) / Area) + Round.AROUND(grpfedmg(2) * (1 - grp1dt(4) / 100.0!), 1)
                    grp2pdt(8, No) = 0
                End If
            End With

            '発熱機器別外気負荷の決定
            grpno = 1
            ' Picks the summer row with the largest combined qm and qmg sensible plus latent load;
            ' the strict < keeps the lower row on ties.
            qmmax = qm(1, No) + qm(7, No) + qmg(1, No) + qmg(7, No)
            For CNT = 2 To 4
                If qmmax < (qm(CNT, No) + qm(CNT + 6, No) + qmg(CNT, No) + qmg(CNT + 6, No)) Then
                    qmmax = (qm(CNT, No) + qm(CNT + 6, No) + qmg(CNT, No) + qmg(CNT + 6, No))
                    grpno = CNT
                End If
            Next CNT
            ' Row 5 holds the summer total of the chosen row and row 6 holds the winter total.
            qmg(5, No) = qmg(grpno, No) + qmg(grpno + 6, No)
            qmg(6, No) = qmg(11, No) + qmg(12, No)
        Next No


        '-----------------------------------------------------------------------------
        AppMain.GBLDebugTrace.ZZExit("CalKankiGaikiFuka")
        '-----------------------------------------------------------------------------
    End Sub

    '**************************************************************************************************
    '	関　数　名　 : DispUchiwakeChange
    '
    '	機能・目的    : 内訳設定グリッドの再表示
    '	　　　　　　　： 空調機器ブロックの削除・移動によっても呼ばれる
    '
    '	処理説明　　　:
    '
    '	特記事項      : DispUchiwake1Houi()関数

    '
    '	定義：          Public Sub DispUchiwakeChange(ByRef i As Short)
    '
    '	引数：　　　　　ByRef I As Short       (In)     各方位のindex
    '
    '	 戻り値　　 :      なし
    '
    '	 備考　:
    '-------------------------------------------------------------------------------------------------
    '	 作成日      :  02/12/18
    '	 修正履歴    :　09.10.27 既に作ってある引数を取り関数(DispUchiwake1Houi)を利用する
    '**************************************************************************************************
#Disable Warning BC42105 ' 関数はすべてのコード パスで値を返しません。値を返さない関数を意図しているようでしたら、ステートメント ラムダにしてください。
#Disable Warning BC42106 ' ラムダ式は関数の値として使用されません。ラムダ式は、式構文ラムダにして値を返すか、常に関数の値として使用できるようにするためにステートメント サブルーチンのステートメント ラムダに変換します。
    Public Sub DispUchiwakeChange(ByRef i As Short)

        ' With PVT_IsMPacGUnitR set, an index equal to the combo's item count (one past its last
        ' zero-based index) selects the grouped totals view. Both operands of And are always
        ' evaluated.
        If (PVT_IsMPacGUnitR And i = frmMUchiwake.cboHOUI.Items.Count) Then
            Call DispUchiwake1HouiGUR(grp1dt, qmg)
        Else
            ' Every other index redraws one direction from the form-level load arrays.
            Call DispUchiwake1Houi(PVT_Itype, i, Area, Zone, qm, grp1dt, grp3dt, grp4dt, qmo, qmg)
        End If
        frmMUchiwake.spdUciwake_Sheet1.RecalculateAll()  '全室負荷設計で合計行が再計算されない問題への対応
    End Sub

#Disable Warning BC42105 ' 関数はすべてのコード パスで値を返しません。値を返さない関数を意図しているようでしたら、ステートメント ラムダにしてください。
#Disable Warning BC42106 ' ラムダ式は関数の値として使用されません。ラムダ式は、式構文ラムダにして値を返すか、常に関数の値として使用できるようにするためにステートメント サブルーチンのステートメント ラムダに変換します。
    ''' <summary>
    ''' Stops the activation logic during the layout change, fills the status headings with the room
    ''' data, then relabels and narrows spdMZone according to a_itype. Values other than 1 to 5
    ''' leave the headers and width unchanged.
    ''' </summary>
    Private Sub Editzone_Disp1(ByRef a_itype As Short, ByRef ifg As Short, ByRef ROOMDATA As typAcr.RoomConditionRec) 'v050

        Dim spdwid As Short
        '-----------------------------------------------------------------------------
        AppMain.GBLDebugTrace.ZZEnt("Editzone_Disp1")
        '-----------------------------------------------------------------------------

        FrmActivateFlag = 0
        stbHeading(1).Items.Item(1).Text = ROOMDATA.ROOM.Kai
        stbHeading(1).Items.Item(3).Text = ROOMDATA.ROOM.Kigou
        stbHeading(1).Items.Item(5).Text = ROOMDATA.ROOM.Meisyou
        spdMZone.Left = 0 'VBW4
        Select Case a_itype
            Case 1, 2
                spdMZone_Sheet1.ColumnHeader.Cells.Get(0, 0).Text = "  FCU" & vbCrLf & _
                                                                    "  設置" & vbCrLf & _
                                                                    "  方位"
                spdMZone_Sheet1.ColumnHeader.Cells.Get(0, 11).Text = "FCU" & vbCrLf & vbCrLf & "形番"
                ' The picture offset is given in 96-DPI pixels and scaled by the X DPI factor: 97
                ' for FCU and ACP, 147 for type 4 and 5.
                picUNIT(0).Left = CInt(97 * DPIUtil.GBL_DPIFactorX)
                ' The grid is narrowed by the width of column 2 plus 2 pixels, and the result is
                ' held in a Short.
                spdwid = spdMZone.Width - spdMZone_Sheet1.ColumnHeader.Columns(2).Width
                spdwid = spdwid + 2
                spdMZone.SetBounds(spdMZone.Left, spdMZone.Top, spdwid, spdMZone.Height)
            Case 3
                spdMZone_Sheet1.ColumnHeader.Cells.Get(0, 0).Text = "  ACP" & vbCrLf & _
                                                                    "  設置" & vbCrLf & _
                                                                    "  方位"
                spdMZone_Sheet1.ColumnHeader.Cells.Get(0, 11).Text = "ACP" & vbCrLf & "想定" & vbCrLf & "形番"
                picUNIT(0).Left = CInt(97 * DPIUtil.GBL_DPIFactorX)
                spdwid = spdMZone.Width - spdMZone_Sheet1.ColumnHeader.Columns(2).Width
                spdwid = spdwid + 2
                spdMZone.SetBounds(spdMZone.Left, spdMZone.Top, spdwid, spdMZone.Height)
            Case 4, 5
                spdMZone_Sheet1.ColumnHeader.Cells.Get(0, 0).Text = "  ACT"
                picUNIT(0).Left = CInt(147 * DPIUtil.GBL_DPIFactorX)
                spdwid = spdMZone.Width - spdMZone_Sheet1.ColumnHeader.Columns(2).Width
                spdwid = spdwid + 2
                spdMZone.SetBounds(spdMZone.Left, spdMZone.Top, spdwid, spdMZone.Height)
        End Select

        spdMZone.Refresh()
        ' Pending messages, including the repaint from Refresh, are processed while
        ' FrmActivateFlag is still 0, and only then is it set back to 1.
        System.Windows.Forms.Application.DoEvents()
        FrmActivateFlag = 1

        '-----------------------------------------------------------------------------
        AppMain.GBLDebugTrace.ZZExit("Editzone_Disp1")
        '-----------------------------------------------------------------------------
    End Sub
End Class
