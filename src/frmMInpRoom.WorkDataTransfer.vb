' Moves one room's load and unit data between the room/zone records and the form's working arrays,
' and back again. InpCtrl_EDTZONE1 is the entry point: InitDTSet fills grp1dt, grp3dt, grp4dt row
' 1, qm and qmo from ROOMDATA and ROOMZONE, and InitDTSetFCU fills the FCU rows of grp2dt, grp4dt
' and SKATA. It then counts usable zones into MaxG, spreads the load, picks an FCU model per zone
' and refreshes the display. WorkDTSet copies the edited arrays back into ROOMDATA and ROOMZONE.
' The event handlers change these same form-level arrays and then rerun ComputeFCU, ComputeACP or
' ComputeACPM.
Option Strict Off
Option Explicit On

Imports ACE_R3.typAcz
Imports ACE_R3.typAcfs
Imports ACE_R3.typAcr
Imports ACE_R3.typAcf
Imports ACE_R3.typAcp
Partial Friend Class frmMInpRoom
  Inherits System.Windows.Forms.Form

#Region " 変数定義"

  '限流時に用いる対象空調機の識別番号

  '========================================================================================
  '   計算に関連する データ
  '========================================================================================
  '   変数名      :MaxG
  '       機能       :使用ゾーン数
  '       備考       :ゾーニングフラグは考慮済み

  '   変数名      :Area
  '       機能       :室面積

  '========================================================================================

  '   変数名 :grp1dt
  '   変数種別    :Single()
  '   構造体から渡された
  '   変数名 :grp2dt
  '   変数種別    :Single()
  '   構造体から渡された
  '   部分システムごとの機器仕様
  '   （０：未使用、２：ＦＣＵの場合　仮定合計台数、 主記憶先：冷却基本能力）
  '   変数名 :grp4dt
  '   変数種別    :Short(,)
  '   構造体から渡された
  '   部分システムごとの機器仕様
  '   （０：未使用、２：ＦＣＵの場合　仮定合計台数、 主記憶先：冷却基本能力）
  '========================================================================================
  '以降、ZONE,FCU転送用データセット
  '   変数名      :Qm
  '   変数種別    :Integer(,)
  '   機能        :負荷データ
  '========================================================================================

#End Region
  ''' <summary>
  ''' Returns 0 on success or the negative code from SelectionFCU. When no zone is usable it exits
  ''' with the unassigned result 0, so callers tell that case apart by a_LastCond = 0.
  ''' </summary>
  Private Function InpCtrl_EDTZONE1(ByRef a_itype As Short _
      , ByRef a_LastCond As Short) As Short
    Dim i, j As Short
    Dim wrtDT As String
    Dim k As Short
    Dim Kshuu As Short

    Const PROCNAME As String = "InpCtrl_EDTZONE1"

    GBLDebugTrace.ZZEnt(PROCNAME)

    k = 0
    a_LastCond = -1

    ' Both loaders must run before the count below, because it reads the direction row grp4dt(1,
    ' i) that InitDTSet fills.
    InitDTSet(a_itype, ROOMDATA, ROOMZONE, Zone, qm, grp1dt, grp3dt, grp4dt, qmo)
    InitDTSetFCU(FCUDATA, grp2dt, grp4dt, SKATA)

    MaxG = 0
    ' A zone counts when its UseNo is 0 or 90 and above and its direction is not -1. For example,
    ' UseNo (91, 3, 0, 0, 0) with directions (1, 4, -1, -1, -1) gives MaxG = 1.
    For i = 1 To 5
      If (Zone(i).UseNo >= 90 Or Zone(i).UseNo = 0) _
          And grp4dt(1, i) <> -1 Then
        MaxG = MaxG + 1
      End If
    Next

    '入力エラーチェック
    If MaxG = 0 Then
      wrtDT = "各室負荷のゾーニングデータが不適当です。中断します。"
      MsgBox(wrtDT, vbExclamation, "各室負荷の修正")
      a_LastCond = 0
      Exit Function
    End If

    ' With one usable zone, cmdDELHOUI's from/to dialog has no second zone to offer.
    If MaxG = 1 Then cmdDELHOUI.Enabled = False

    Area = ROOMDATA.ROOM.MENSEKI        '東西南北の区別なく面積を加える

    CalKankiGaikiFuka(grp1dt, grp3dt, ROOMDATA, Area, qm, qmg)

    'カウンターのセット
    FukaBuntan(31, MaxG, 2, 1 _
        , grp3dt, grp4dt, qm, Zone, Area, qmo, qmg)  '制御中, スレッショルドより

    ' Runs after FukaBuntan so that FCUDATA is built from the redistributed qm.
    SetFCUC(a_itype, FCUDATA, qm, grp2dt, grp4dt)

    ' For Syukei 20103 the loop starts at zone 1; otherwise it starts at a_itype. For example,
    ' a_itype 2 with MaxG 3 visits zones 2 and 3 only.
    For i = IIf(gblAce.GBL_KEITOU.Syukei = 20103, 1, a_itype) _
        To MaxG
      '空調機の仮定能力算定
      j = SelectFcuSub.SelectionFCU(ROOMDATA.RoomIn.RSDB, ROOMDATA.RoomIn.RWDB _
          , FCUDATA(i), FCUS, Kshuu)
      ' A negative selection result skips all display steps and the a_Rkey reset, and it becomes
      ' the function's return value.
      If j < 0 Then
        k = j
        GoTo L0
      End If
      ' Kshuu = -1 replaces the model with asterisks, so SKATA below becomes "*".
      If Kshuu = -1 Then
        FCUDATA(i).Kataban = "********"
      End If

      ' Mid gives an empty string when the model is shorter than five characters.
      SKATA(i) = Mid(FCUDATA(i).Kataban, 5, 1)

    Next
    '各ゾーンの負荷表示
    Editzone_Disp3(a_itype, 0, Zone, qm, grp1dt, grp2dt, grp3dt, grp4dt, SKATA)

    spdMZone_Sheet1.SetActiveCell(0, 2)
    Editzone_Disp2(grp1dt)     '各部分負荷表示
    Disp_FCUDetails(a_itype, FCUDATA, ROOMDATA, Zone)    '空調機情報表示

    ' Load-move enabling is refreshed only for types 1 and 2.
    If a_itype <= 2 Then
      MoveFukaEnabled(MaxG, Zone, grp4dt) '各ゾーンの負荷移動が可能かどうか示す
    End If

    If (a_itype = 2 And gblIsDCU) _
        Or ((a_itype = 1 Or a_itype = 2) And gblIsSDU) Then
      Me.cmdDELHOUI.Visible = False
      Me.cmdUNDELHOUI.Visible = False
    End If

    ' Reached only on the success path; the L0 jump bypasses it.
    a_Rkey = 0      '初期化

L0:
    InpCtrl_EDTZONE1 = k
    GBLDebugTrace.ZZExit(PROCNAME & " " & k)
  End Function
  ''' <summary>
  ''' In qm, rows 1-4 and 7-10 hold the qcSH and qcLH values for the same four cases, 11 and 12 hold
  ''' qhSH and qhLH, 6 is their sum, and 5 is the per-zone peak. Column 6 is the whole room. qmo
  ''' uses the same layout, filled from qro.
  ''' </summary>
  Private Sub InitDTSet(ByRef a_itype As Short _
      , ByRef ROOMDATA As RoomConditionRec _
      , ByRef ROOMZONE As RoomZoneRec _
      , ByRef Zone() As ZoneInfRec _
      , ByRef qm(,) As Integer _
      , ByRef grp1dt() As Single _
      , ByRef grp3dt(,) As Single _
      , ByRef grp4dt(,) As Short _
      , ByRef qmo(,) As Integer)

    Dim i, j, nn As Short
    Dim SHQsum As Integer
    Dim Qmjyo As Integer
    Dim sum As Integer

    Const PROCNAME As String = "InitDTSet"

    GBLDebugTrace.ZZEnt(PROCNAME)

    '初期値作成
    grp1dt(1) = gblAce.GBL_Bukken.OACO2 '外気ＣＯ2濃度
    grp1dt(3) = ROOMDATA.ACN.KouritsuS '空室人員（Ｓ）
    grp1dt(4) = ROOMDATA.ACN.KouritsuW '空室人員（Ｗ）

    'DRヘッダーから在室人員を設定（人/台×台を計算)
    '   人員設定  '空室人員を在室人員/8
    grp1dt(5) = 0

    ' NHITO wins when positive; otherwise density times room area is used. For example, 0.1 × 5 =
    ' 0.5 is raised to 1, while 0.1 × 23 = 2.3 goes through AROUND. With both at zero the count
    ' stays 0.
    If ROOMDATA.ACN.NHITO > 0 Then
      grp1dt(5) = ROOMDATA.ACN.NHITO
    ElseIf ROOMDATA.ACN.MITSUDO > 0 Then
      grp1dt(5) = ROOMDATA.ACN.MITSUDO _
          * ROOMDATA.ROOM.MENSEKI
      If grp1dt(5) > 0 And grp1dt(5) < 1 Then
        grp1dt(5) = 1
      Else
        grp1dt(5) = AROUND(grp1dt(5), 1)
      End If
    End If

    grp1dt(6) = AROUND(ROOMDATA.ACN.OA, 1)             '外気導入量

    ' When FukaKouryo is not 1 the target is 0, so any positive zone shares are later zeroed by
    ' the reconciliation below.
    If ROOMDATA.VRM.FukaKouryo = 1 Then
      grp1dt(7) = AROUND(ROOMDATA.VRM.SAKettei, 1) '外気処理エリア負荷用 OA_KYOK2(0)
    Else
      grp1dt(7) = 0
    End If

    'コマンドボタン用ソートするゾーン設定*******************************
    Zone(1) = ROOMZONE.Zone(0)
    Zone(2) = ROOMZONE.Zone(1)
    Zone(3) = ROOMZONE.Zone(2)
    Zone(4) = ROOMZONE.Zone(3)
    Zone(5) = ROOMZONE.Zone(4)

    '各ゾーンの負荷表示
    sum = 0
    For i = 1 To 5
      If Not Zone(i).DirectNo = -1 _
          And Not Zone(i).UseNo = -1 Then
        '-- usenoをmenu bar.submenuの選択で書き替える
        If Zone(i).UseNo = 90 Then
          ' Only zones that have both a direction and a UseNo are retagged. With a_itype 2, UseNo
          ' 90 becomes 92.
          Zone(i).UseNo = 90 + a_itype
        End If
      End If

      grp3dt(1, i) = Zone(i).Area          '面積
      grp3dt(2, i) = Zone(i).OAShare       '外気処理エリア配分
      ' Each share is rounded half up before summing. For example, 3.4 and 4.6 give 3 + 5 = 8.
      sum = sum + (Int(grp3dt(2, i) + 0.5))
      grp4dt(1, i) = Zone(i).DirectNo      '方位

      qm(1, i) = Zone(i).Qr.qcSH9        'ｸｰﾙﾎﾞｯｸｽ上流負荷
      qm(2, i) = Zone(i).Qr.qcSH12
      qm(3, i) = Zone(i).Qr.qcSH14
      qm(4, i) = Zone(i).Qr.qcSH16

      qm(7, i) = Zone(i).Qr.qcLH9         'ｸｰﾙﾎﾞｯｸｽ下流負荷
      qm(8, i) = Zone(i).Qr.qcLH12
      qm(9, i) = Zone(i).Qr.qcLH14
      qm(10, i) = Zone(i).Qr.qcLH16

      qm(11, i) = Zone(i).Qr.qhSH      '加熱処理負荷
      qm(12, i) = Zone(i).Qr.qhLH      '加湿負荷

      qm(6, i) = Zone(i).Qr.qhSH + Zone(i).Qr.qhLH      '全加熱処理負荷

    Next i

    ' A shortfall goes to zone 1: with a target of 10 and the example above, zone 1 becomes 3.4 +
    ' 2 = 5.4. An excess gives zone 1 the whole target and sets the other four to 0. Zone 1 is
    ' adjusted even when its direction is -1.
    If sum < grp1dt(7) Then 'IF 文条件式を修正 2008.4.13
      grp3dt(2, 1) = grp3dt(2, 1) + (grp1dt(7) - sum)
      Zone(1).OAShare = grp3dt(2, 1)
    ElseIf sum > grp1dt(7) Then
      grp3dt(2, 1) = grp1dt(7)
      grp3dt(2, 2) = 0
      grp3dt(2, 3) = 0
      grp3dt(2, 4) = 0
      grp3dt(2, 5) = 0
      Zone(1).OAShare = grp1dt(7)
      Zone(2).OAShare = 0
      Zone(3).OAShare = 0
      Zone(4).OAShare = 0
      Zone(5).OAShare = 0
    End If

    ' A zone among 2 to 5 whose UseNo is 1 to 16 is folded into the first zone whose direction
    ' equals that UseNo. All load rows except 5 are moved and zeroed there, and so are area and
    ' outside-air share. Row 5 is skipped because the loop below rebuilds it from the merged rows.
    For i = 2 To 5
      If Zone(i).UseNo >= 1 And Zone(i).UseNo <= 16 Then
        For nn = 1 To 5
          If grp4dt(1, nn) = Zone(i).UseNo Then
            For j = 1 To 12
              If j <> 5 Then
                qm(j, nn) = qm(j, nn) + qm(j, i)
                qm(j, i) = 0
              End If
            Next

            grp3dt(1, nn) = grp3dt(1, nn) + grp3dt(1, i)
            grp3dt(2, nn) = grp3dt(2, nn) + grp3dt(2, i)
            grp3dt(1, i) = 0
            grp3dt(2, i) = 0
            Exit For
          End If
        Next
      End If
    Next

    '各ゾーンのその他負荷の計算(方位毎）
    For i = 1 To 5
      ' Row 5 takes the largest SH+LH pair over the four cases. For example, pairs (100+20,
      ' 150+10, 130+40, 90+5) give 170. Because it runs after the merge, merged zones get one
      ' peak.
      SHQsum = qm(1, i) + qm(7, i)
      For nn = 2 To 4
        If SHQsum < qm(nn, i) + qm(nn + 6, i) Then _
            SHQsum = qm(nn, i) + qm(nn + 6, i)
      Next
      qm(5, i) = SHQsum
    Next

    'MOD START 2008.4.24
    '負荷個別入力　複数レイヤー対応　er-1001117
    'その他負荷（室全体)

    qm(1, 6) = ROOMZONE.qT.qcSH9        'ｸｰﾙﾎﾞｯｸｽ上流負荷
    qm(2, 6) = ROOMZONE.qT.qcSH12
    qm(3, 6) = ROOMZONE.qT.qcSH14
    qm(4, 6) = ROOMZONE.qT.qcSH16
    qm(5, 6) = 0
    ' The room's row 5 is the sum of the zone peaks, not a value from qT.
    For i = 1 To 5
      qm(5, 6) = qm(5, 6) + qm(5, i)
    Next
    qm(6, 6) = ROOMZONE.qT.qhSH + ROOMZONE.qT.qhLH

    qm(7, 6) = ROOMZONE.qT.qcLH9        'ｸｰﾙﾎﾞｯｸｽ下流負荷
    qm(8, 6) = ROOMZONE.qT.qcLH12
    qm(9, 6) = ROOMZONE.qT.qcLH14
    qm(10, 6) = ROOMZONE.qT.qcLH16
    qm(11, 6) = ROOMZONE.qT.qhSH        '再熱負荷
    qm(12, 6) = ROOMZONE.qT.qhLH        '加湿負荷
    'MOD END    2008.4.24

    '最大負荷計算
    For i = 1 To 5
      qmo(1, i) = Zone(i).qro.qcSH9
      qmo(2, i) = Zone(i).qro.qcSH12
      qmo(3, i) = Zone(i).qro.qcSH14
      qmo(4, i) = Zone(i).qro.qcSH16
      qmo(7, i) = Zone(i).qro.qcLH9
      qmo(8, i) = Zone(i).qro.qcLH12
      qmo(9, i) = Zone(i).qro.qcLH14
      qmo(10, i) = Zone(i).qro.qcLH16
      qmo(11, i) = Zone(i).qro.qhSH
      qmo(12, i) = Zone(i).qro.qhLH
      ' qmo(5, i) is rewritten on each pass, so it ends as the largest of the four pairs, as in
      ' qm.
      Qmjyo = qmo(1, i) + qmo(7, i)
      For nn = 2 To 4
        If Qmjyo < qmo(nn, i) + qmo(nn + 6, i) Then _
            Qmjyo = qmo(nn, i) + qmo(nn + 6, i)
        qmo(5, i) = Qmjyo
      Next nn
      qmo(6, i) = Zone(i).qro.qhSH + Zone(i).qro.qhLH
    Next i

    GBLDebugTrace.ZZExit(PROCNAME)

  End Sub

  ''' <summary>
  ''' Each Kata, n and Hojo value goes into a Short row of grp4dt. The three decimal values are
  ''' scaled ×10 by CShort, which rounds halves to even (1.5 becomes 15) and throws on overflow.
  ''' </summary>
  Private Sub InitDTSetACP(ByRef ACPI() As ACPInformRec _
      , ByRef grp2dt(,) As Single _
      , ByRef grp4dt(,) As Short _
      , ByRef SKATA() As String)

    Dim i As Short

    For i = 1 To 5
      grp2dt(1, i) = ACPI(i).Plan.cK4
      grp2dt(2, i) = ACPI(i).Plan.cK5
      grp2dt(3, i) = ACPI(i).Machine.Wct
      grp2dt(4, i) = ACPI(i).Machine.HeWdt
      grp2dt(5, i) = ACPI(i).Plan.hK4
      grp2dt(6, i) = ACPI(i).Plan.hK5
      grp2dt(7, i) = ACPI(i).Plan.OAforGS
      grp2dt(8, i) = ACPI(i).Plan.OaforGs2

      grp4dt(2, i) = ACPI(i).Plan.Kata
      grp4dt(3, i) = ACPI(i).Plan.n

      ' Keeps the model string from its fifth character on, so "ABCD1234" gives "1234". The model
      ' must be at least four characters long, or the negative length makes Mid throw.
      SKATA(i) = Mid(ACPI(i).Machine.Kataban, 5 _
          , Len(ACPI(i).Machine.Kataban) - 4)

      grp4dt(5, i) = ACPI(i).Plan.Hojo
      grp4dt(6, i) = CShort(ACPI(i).Plan.Kouteisa * 10)
      grp4dt(7, i) = CShort(ACPI(i).Plan.haikan * 10)
      grp4dt(8, i) = CShort(ACPI(i).Machine.hekW * 10)

    Next i

  End Sub

  ''' <summary>
  ''' Handles six units instead of five and leaves grp2dt row 3 and grp4dt row 8 untouched.
  ''' </summary>
  Private Sub InitDTSetACPMT(ByRef ACPI() As ACPMInformRec _
      , ByRef grp2dt(,) As Single _
      , ByRef grp4dt(,) As Short _
      , ByRef SKATA() As String)

    Dim i As Short

    For i = 1 To 6
      grp2dt(1, i) = ACPI(i).Plan.cK4
      grp2dt(2, i) = ACPI(i).Plan.cK5
      grp2dt(4, i) = ACPI(i).MachineM.HeWdt
      grp2dt(5, i) = ACPI(i).Plan.hK4
      grp2dt(6, i) = ACPI(i).Plan.hK5
      grp2dt(7, i) = ACPI(i).Plan.OAforGS
      grp2dt(8, i) = ACPI(i).Plan.OaforGs2

      ' When EG = 1, Kata 10 or 11 is stored as type 2.
      If gblAce.GBL_KEITOU.EG = 1 Then
        Select Case (ACPI(i).Plan.Kata)
          Case 10, 11
            '冷却加熱の場合、排熱回収遮音型も冷却専用扱いにする
            grp4dt(2, i) = 2
          Case Else
            '機種パラメータ <= 冷却加熱の場合
            grp4dt(2, i) = ACPI(i).Plan.Kata
        End Select
      Else
        '機種パラメータ <= 冷却加熱の場合
        grp4dt(2, i) = ACPI(i).Plan.Kata
      End If

      ' houi 50 sets the direction to 50 and overrides any EG mapping: any Kata other than 12 or
      ' 13 becomes 12, so Kata 10 here ends as 12.
      If ACPI(i).houi = 50 Then
        '基本システムが省エネシステムの場合来たらシステムサーチの結果を
        '優先する
        grp4dt(1, i) = 50
        If ACPI(i).Plan.Kata <> 12 _
            And ACPI(i).Plan.Kata <> 13 Then
          grp4dt(2, i) = 12
        Else
          grp4dt(2, i) = ACPI(i).Plan.Kata
        End If
      End If
      grp4dt(3, i) = ACPI(i).Plan.n


      '台数表示用機番得る
      SKATA(i) = Mid(ACPI(i).MachineM.Kataban, 5 _
          , Len(ACPI(i).MachineM.Kataban) - 4)

      grp4dt(5, i) = ACPI(i).Plan.Hojo
      grp4dt(6, i) = CShort(ACPI(i).Plan.Kouteisa * 10)
      grp4dt(7, i) = CShort(ACPI(i).Plan.haikan * 10)

    Next i

  End Sub

  Private Sub InitDTSetFCU(ByRef FCUC() As FCUConditionRec _
      , ByRef grp2dt() As Single _
      , ByRef grp4dt(,) As Short _
      , ByRef SKATA() As String)

    Dim I As Short

    ' The four shared values in grp2dt come from unit 1 only; the combo handler later overwrites
    ' entries 1 and 2.
    grp2dt(1) = FCUC(1).tcw
    grp2dt(2) = FCUC(1).tww
    grp2dt(3) = FCUC(1).k4
    grp2dt(4) = FCUC(1).k5

    For I = 1 To 5
      ' When OndosaFlag is nonzero, Kata 3 is stored as 1 and any WaterCal other than 1 is forced
      ' to 1.
      If gblAce.GBL_KEITOU.OndosaFlag <> 0 And FCUC(I).Kata = 3 Then
        grp4dt(2, I) = 1
      Else
        grp4dt(2, I) = FCUC(I).Kata ''2 --> 1 （冷専型）
      End If
      grp4dt(3, I) = FCUC(I).n
      ' Only the single fifth character is kept here, unlike the ACP loaders, which keep the whole
      ' tail.
      SKATA(I) = Mid(FCUC(I).Kataban, 5, 1)

      grp4dt(5, I) = FCUC(I).ChyouseiNo
      grp4dt(6, I) = FCUC(I).fanspeed
      If gblAce.GBL_KEITOU.OndosaFlag <> 0 And FCUC(I).WaterCal <> 1 Then
        grp4dt(9, I) = 1
      Else
        grp4dt(9, I) = FCUC(I).WaterCal
      End If
    Next I

  End Sub

  ''' <summary>
  ''' Reverses InitDTSet. Rows 5 and 6 of qm are not written back, because InitDTSet rebuilds them.
  ''' Zone 1's shares come from Zone(1) fields rather than grp3dt.
  ''' </summary>
  Private Sub WorkDTSet(ByRef a_itype As Short _
      , ByRef ROOMDATA As RoomConditionRec _
      , ByRef ROOMZONE As RoomZoneRec _
      , ByRef Zone() As ZoneInfRec _
      , ByRef qm(,) As Integer _
      , ByRef grp1dt() As Single _
      , ByRef grp3dt(,) As Single _
      , ByRef grp4dt(,) As Short)

    Dim i As Short

    Const PROCNAME As String = "WorkDTSet"

    GBLDebugTrace.ZZEnt(PROCNAME)

    '負荷に関する変更データのセット
    ROOMDATA.ACN.KouritsuS = grp1dt(3)
    ROOMDATA.ACN.KouritsuW = grp1dt(4)

    ' This retag must run before the copy below so that ROOMZONE keeps 90 + a_itype.
    If Zone(1).UseNo = 90 Then Zone(1).UseNo = 90 + a_itype

    ROOMZONE.Zone(0).UseNo = Zone(1).UseNo
    ROOMZONE.Zone(0).Area = grp3dt(1, 1)
    ROOMZONE.Zone(0).PRShare = Zone(1).PRShare
    ROOMZONE.Zone(0).OAShare = Zone(1).OAShare

    ROOMZONE.Zone(0).Qr.qcSH9 = qm(1, 1)
    ROOMZONE.Zone(0).Qr.qcSH12 = qm(2, 1)
    ROOMZONE.Zone(0).Qr.qcSH14 = qm(3, 1)
    ROOMZONE.Zone(0).Qr.qcSH16 = qm(4, 1)

    ROOMZONE.Zone(0).Qr.qcLH9 = qm(7, 1)
    ROOMZONE.Zone(0).Qr.qcLH12 = qm(8, 1)
    ROOMZONE.Zone(0).Qr.qcLH14 = qm(9, 1)
    ROOMZONE.Zone(0).Qr.qcLH16 = qm(10, 1)

    ROOMZONE.Zone(0).Qr.qhSH = qm(11, 1)
    ROOMZONE.Zone(0).Qr.qhLH = qm(12, 1)

    '入力FCUをゾーンに反映***********************
    For i = 2 To 5

      ' Zones whose direction is -1 keep their loaded loads and area, but they are still copied
      ' back whole below.
      If grp4dt(1, i) <> -1 Then      'ゾーニングON
        If Zone(i).UseNo = 90 Then Zone(i).UseNo = 90 + a_itype ''現在のシステムにする
        '現在のゾーン<番号, 用途名称, 使用室数, 容積>
        Zone(i).Area = grp3dt(1, i)

        Zone(i).Qr.qcSH9 = qm(1, i)
        Zone(i).Qr.qcSH12 = qm(2, i)
        Zone(i).Qr.qcSH14 = qm(3, i)
        Zone(i).Qr.qcSH16 = qm(4, i)

        Zone(i).Qr.qcLH9 = qm(7, i)
        Zone(i).Qr.qcLH12 = qm(8, i)
        Zone(i).Qr.qcLH14 = qm(9, i)
        Zone(i).Qr.qcLH16 = qm(10, i)

        Zone(i).Qr.qhSH = qm(11, i)
        Zone(i).Qr.qhLH = qm(12, i)
      End If
    Next i

    ' The four FCU fields take the directions of zones 2 to 5, in order.
    ROOMDATA.ACN.FCU1 = Zone(2).DirectNo
    ROOMDATA.ACN.FCU2 = Zone(3).DirectNo
    ROOMDATA.ACN.FCU3 = Zone(4).DirectNo
    ROOMDATA.ACN.FCU4 = Zone(5).DirectNo

    ROOMZONE.Zone(1) = Zone(2)
    ROOMZONE.Zone(2) = Zone(3)
    ROOMZONE.Zone(3) = Zone(4)
    ROOMZONE.Zone(4) = Zone(5)

    ROOMZONE.qT.qcSH9 = qm(1, 6)
    ROOMZONE.qT.qcSH12 = qm(2, 6)
    ROOMZONE.qT.qcSH14 = qm(3, 6)
    ROOMZONE.qT.qcSH16 = qm(4, 6)

    ROOMZONE.qT.qcLH9 = qm(7, 6)
    ROOMZONE.qT.qcLH12 = qm(8, 6)
    ROOMZONE.qT.qcLH14 = qm(9, 6)
    ROOMZONE.qT.qcLH16 = qm(10, 6)

    ROOMZONE.qT.qhSH = qm(11, 6)
    ROOMZONE.qT.qhLH = qm(12, 6)

    GBLDebugTrace.ZZExit(PROCNAME)

  End Sub

  ''' <summary>
  ''' With Index 0 or 1 this overwrites grp2dt(1) or grp2dt(2), the values InitDTSetFCU loaded from
  ''' tcw and tww, and then recomputes. Nothing runs until FrmActivateFlag is 1.
  ''' </summary>
  Private Sub cbosuion_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
    Dim Index As Short = GetCtrlIndex(eventSender)

    If FrmActivateFlag = 1 Then '起動直後の不要な再計算を排除
      On Error GoTo L0

      GBLDebugTrace.ZZStart("frmMInpRoom:cbosuion_Click")

      ' Non-numeric text makes CSng throw, which jumps to L0 before any recalculation.
      grp2dt(Index + 1) = CSng(cboSuion(Index).Text)
      a_Rkey = 21                             '使用者確認用.Text取得のカウンター

      Call ComputeFCU(0, 0)

    End If
    Exit Sub

L0:
    GBLDebugTrace.TraceBack()
  End Sub

  Private Sub cmdCANCEL_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCANCEL.Click
    ' Code 11 and END_INPROOM are what is left for the caller once the form is hidden.
    PVT_LastCond = 11
    Call Me.Hide()
    frmACE.Enabled_NO_OVERWRITE()  '現在能力値で再計算
    END_INPROOM = True
  End Sub

  Private Sub cmdDELHOUI_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDELHOUI.Click

    Dim i As Short
    Dim prevnum As Short
    Dim ZnameSuu, DelZidx, ZIdx As Short
    Dim KKhouno As String
    Dim ZnameLst(3) As String
    Dim imax As Short
    Dim ZoneFromIdx As Short
    Dim ZoneWhereIdx As Short
    Dim rtn As Short
    Dim cnt As Short
    Dim bMoveFuka As Boolean

    On Error GoTo L0

    Const PROCNAME As String = "frmMInpRoom:cmdDELHOUI_Click"

    ' The form stays disabled through the dialog; both exit paths re-enable it.
    GBLDebugTrace.ZZStart(PROCNAME)
    'ER-0001725 負荷個別入力画面　名前呼称変更 ->
    Me.Enabled = False
    'ER-0001725 負荷個別入力画面　名前呼称変更 <-

    '==============pwer121 自動ゾーニングが入っている場合のFCUMAXのセット
    '使用ゾーン総数の計算
    prevnum = 0                 'FCU以外のゾーン数
    ZnameSuu = 0                      '対象ゾーン数（FCU数）
    ' prevnum counts zones 2 to 5 that have a direction and a UseNo of 90 or above. Only that
    ' count sizes the name list.
    For i = 2 To 5
      If grp4dt(1, i) <> -1 Then
        If Zone(i).UseNo >= 90 Then
          prevnum = prevnum + 1
        Else
          If Zone(i).UseNo >= 1 And Zone(i).UseNo <= 16 Then
            ZnameSuu = ZnameSuu + 1     'FCU対象のゾーン数
          End If
        End If
      End If
    Next

    '=====================================================================
    ' 対象ゾーン名の表示（FCU＋その他）＆ 最後にその他を表示
    '=====================================================================

    ZoneFromIdx = 2
    ZoneWhereIdx = prevnum + 1      'その他のゾーン名の振り分け場所

    '移動元ゾーンのゾーン名を配列ZnameLst()にセット

    cnt = -1
    '移動元ゾーンのゾーン名（FCU以外)を配列ZnameLst()にセット
    imax = ZoneFromIdx + prevnum - 1

    ' Takes zones 2 through prevnum + 1. For example, prevnum 2 lists zones 2 and 3 and leaves cnt
    ' at 1, so cnt is the last index rather than the count, and -1 when the list is empty.
    For i = ZoneFromIdx To imax 'その他のゾーン名を変数KKhounoにセット
      'ER-0000451 負荷個別入力においてamt不要 ->
      KKhouno = Strf_.MidDelim(gblAce.GBL_HouiKigou, grp4dt(1, i) + 1) 'Round4Direction 2009.1.22
      'ER-0000451 負荷個別入力においてamt不要 <-
      'その他のゾーン名を配列ZnameLst()にセット
      cnt = cnt + 1
      ZnameLst(cnt) = KKhouno
    Next
    ' The order matters: arguments are set before the modal ShowDialog, and results are read after
    ' it returns and before Close.
    Call frmMDelGaihi.FormLoad()
    Call frmMDelGaihi.Hide()
    Call frmMDelGaihi.SetArg(ZnameLst, cnt)
    Call frmMDelGaihi.ShowDialog()
    Call frmMDelGaihi.GetArg(ZoneFromIdx, ZoneWhereIdx, bMoveFuka)
    Call frmMDelGaihi.Close()

    ' The +2 turns the dialog's choices into Zone() indices (its first entry is zone 2). The
    ' Compute calls get the unshifted values.
    DelZidx = ZoneFromIdx + 2
    ZIdx = ZoneWhereIdx + 2

    ' Nothing is moved or recomputed unless the dialog reports bMoveFuka.
    If bMoveFuka Then
      Call MoveFuka(PVT_Itype, 1, DelZidx, ZIdx, MaxG, Area, Zone _
          , qm, grp1dt, grp3dt, grp4dt, SKATA, qmo, qmg, a_Rkey)
      a_Rkey = 13
      ' Types 1 and 2 use ComputeFCU. Type 3 uses the Syukei remainder: 20103 gives 3, so
      ' ComputeACP runs, while a remainder of 5 or more runs ComputeACPM.
      Select Case PVT_Itype
        Case 1, 2
          rtn = ComputeFCU(ZoneFromIdx, ZoneWhereIdx)
        Case 3
          ' A Syukei remainder below 1 leaves rtn unset and recalculates nothing, yet flags are
          ' still cleared.
          Select Case (gblAce.GBL_KEITOU.Syukei Mod 100)
            Case 1, 2, 3, 4
              rtn = ComputeACP(ZoneFromIdx, ZoneWhereIdx)
            Case Is >= 5
              rtn = ComputeACPM(ZoneFromIdx, ZoneWhereIdx)
          End Select
      End Select
      ' The flags are cleared and move enabling is refreshed after the recalculation, so the
      ' screen reflects the moved load.
      Call SanteiFlagClearAll()
      Call MoveFukaEnabled(MaxG, Zone, grp4dt)
    End If

    'ER-0001725 負荷個別入力画面　名前呼称変更 ->
    Me.Enabled = True
    'ER-0001725 負荷個別入力画面　名前呼称変更 <-
    Exit Sub

L0:
    GBLDebugTrace.TraceBack()
    ' Without this, an error would leave the form disabled.
    Me.Enabled = True
  End Sub
End Class
