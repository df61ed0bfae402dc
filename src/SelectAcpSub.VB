Module SelectAcpSub
  Dim ndk(14) As Short
  Dim dk(9, 14) As Single
  Dim ll(9, 14) As Short

  '****************************************************************
  '*    ΔQの計算(新版)
  '*     ΔQ = Hc / (Qc/100) = 機械能力
  '*     ΔQ = 室内機能力
  '****************************************************************
  Private Sub Calc能力補正(ByRef ACPI As typAcp.ACPInformRec, ByRef AHc As Integer, ByRef AHh As Integer,
                           ByRef js As Short, ByRef je As Short, ByRef PlanKata As Short)
    Dim REVc(3), REVh(3) As Single     '能力補正率（冷・暖）

    '選定範囲の取得
    GetSelectRange(ACPI, js, je, PlanKata)

    Get_ACP_Revise(ACPI, REVc, REVh)            '修正率の計算（REVc,REVh : %）
    If ACPI.Syurui >= 2 Then
      ACPI.Machine.OAcr = REVc(1)
      ACPI.Machine.OAhr = REVh(1)
      ACPI.Machine.IAcr = REVc(2)
      ACPI.Machine.IAhr = REVh(2)
      ACPI.Machine.HKcr = REVc(3)
      ACPI.Machine.HKhr = REVh(3)
    Else
      ACPI.Machine.crev = REVc(1)
    End If

    '能力補正
    If ACPI.Syurui = 1 Then                    'パッケージエアコン
      AHc = DROUND(ACPI.Plan.Hc / (REVc(1) / 100.0), 1)  '機械能力(冷)
      AHh = ACPI.Plan.hh                          '暖房能力 = 室内機能力
    Else                                      'マルチマチック
      AHc = DROUND(ACPI.Plan.Hc / (REVc(1) / 100.0 * (REVc(2) / 100.0) * (REVc(3) / 100.0)), 1)
      AHh = DROUND(ACPI.Plan.hh / (REVh(1) / 100.0 * (REVh(2) / 100.0) * (REVh(3) / 100.0)), 1)
    End If
    ACPI.Machine.rHc = RoundExtention(AHc, 1)
    ACPI.Machine.rHh = RoundExtention(AHh, 1)
  End Sub
  '*********************************************************************************
  '*    機種アイテム番号定数の固定アイテムなら能力と圧縮機容量をチェック
  '*
  '*    【機能説明】
  '*　　　  1. 指定されているものが固定型機種アイテムかどうかをチェック
  '*          2. 固定値の場合，圧縮機容量をチェックし，選定機種を表示する。
  '**************************************************************************************
  Public Function CheckKouteisa(ByRef frm As Object, ByRef a_ACPDATA As typAcp.ACPInformRec) As Short
    Dim retc As Short = 0
    Dim code As Short
    Dim flg As Short
    Dim kataban As String
    Dim kWfix As Single


    GBLDebugTrace.ZZEnt("CheckKouteisa")


    Dim seldt As New typAcps.ACPSelectDataRec
    seldt.Initialize()

    kataban = a_ACPDATA.Machine.Kataban
    code = SelectACP(a_ACPDATA, seldt, flg)               '機種選定
    If code < 0 Then
      retc = code
    Else
      If flg = -1 Then             ' 固定機種外、自動選定
        a_ACPDATA.Machine.Kataban = "********"
      Else                             ' 固定機種の選定

        '圧縮機容量のチェック
        kWfix = a_ACPDATA.Machine.CompreskW
        If a_ACPDATA.Machine.Kataban = "********" Then kWfix = 0         'システムアイテムならチェックしない
        CompreskWChk(frm, kWfix, code)

        If a_ACPDATA.Syurui >= 3 Then
          Dim kw As Double
          Dim prevPos, pos As Short
          ' txtSHkW.Tag 形式:"用途,0:非連動 1:連動,ｲﾝﾃｸﾞﾚｰﾀ0.75~22.0kW,ｲﾝﾀｰｸﾞﾚｰﾀ22.0kW超"
          kw = seldt.EhkW

          pos = InStr(frm.txtSHkW.Tag, ",")
          Do While pos <> 0
            prevPos = pos
            pos = InStr(prevPos + 1, frm.txtSHkW.Tag, ",")
          Loop
          frm.txtSHkW.Tag = "4,1,0,99.9"

          If kataban <> a_ACPDATA.Machine.Kataban Then
            frm.txtSHkW.text = Strf_.strform(a_ACPDATA.Machine.hekW, 5, 1)
          End If


        End If


      End If

      frm.lblkataban.Text = a_ACPDATA.Machine.Kataban
    End If
    CheckKouteisa = retc


    GBLDebugTrace.ZZExit("CheckKouteisa " & retc)


  End Function

  '=============================================================================================
  '　【機能説明】　　高低差・配管長の固定条件と警告表示・条件設定
  '　　 The Condition function of Selection
  '    (L: 配管管長 pipe length  Hs :高低差 Difference of Altitude)
  '=============================================================================================
  Public Sub CompreskWChk(ByRef frm As Object, ByRef CkW As Single, ByRef DFLG As Short)

    Dim Message, Msg1, Msg2, Msg3, Msg4, Msg5, Msg6, Msg7, Msg8 As String
    Dim HosHi, HosLo, KWmax As String
    Dim Ret As Short = 0               'マニュアルパラメータとの比較結果

    Dim Kb, Hs, L1, TempPos, TPos, MPos, LPos, HPos, ch As Short
    Dim HMax, LMax, HMin, LMin, Lr As Single
    Dim Hi As Single = ch

    Dim lo As Single = -99
    Dim up As Single = -99

    HosLo = " 50.0, 50.0, 50.0, 50.0, 50.0, 50.0"     '高低差：上限
    Msg1 = "-35.0,-35.0,-35.0,-35.0,-35.0,-35.0"      '高低差：下限
    KWmax = "130,130,130,130,130,130"                 '冷媒相当長

    If CkW <= 1.5F Then
      Kb = 1
    ElseIf CkW <= 2.2F Then
      Kb = 2
    ElseIf CkW <= 3.75F Then
      Kb = 3
    ElseIf CkW <= 5.5F Then
      Kb = 4
    ElseIf CkW <= 7.5F Then
      Kb = 5
    Else
      Kb = 6
    End If
    TempPos = (Kb - 1) * 5 + 1                     'INDEX
    If lo < 0 Or lo > CSng(Strf_.MidDelim(KWmax, Kb)) Then Ret = Kb * 10 + 2    '冷媒相当長オーバー,10の位
    If up > CSng(Strf_.MidDelim(HosLo, Kb)) Or up < CSng(Strf_.MidDelim(Msg1, Kb)) Then Ret = Kb * 100 + Ret + 1       '高低差オーバー,100の位
    If Ret <> 0 Then
      ch = (Hi - 1) * 11 + 9
      DFLG = 1
      Msg2 = "屋内機と屋外機との高低差は"                           '高低差：以上
      Msg4 = "冷媒相当配管長は"
      Msg5 = "にしてください。"
      HPos = Int(Ret / 100)                                       '高低差の Pos
      LPos = (Ret - HPos * 100) / 10                              '冷媒相当長の Pos
      MPos = Ret Mod 10
      HosHi = Strf_.MidDelim(HosLo, HPos)                         '高低差：以下
      Msg7 = Strf_.MidDelim(Msg1, HPos)
      KWmax = Strf_.MidDelim(KWmax, LPos)                         '冷媒相当長
      If MPos = 1 Then
        Message = Msg2 & Msg7 & "m以上" & HosHi & "m以下" & Msg5
      ElseIf MPos = 2 Then
        Message = Msg4 & "  " + "0m以上" + KWmax & "m以下" + Msg5
      ElseIf MPos = 3 Then
        Message = Msg2 & Msg7 & "m以上" & HosHi & "m以下、" & vbCr & Msg4 + "  " + "0m以上" + KWmax & "m以下" + Msg5
      End If
      '高低差：以下
      frm.txtKoutei.Tag = "5,1," & Msg7 & "," & HosHi                           '配管相当長
      frm.txtHaikan.Tag = "4,0,0," & KWmax
      frm.lblMessage.Text = Message
    Else
      DFLG = 0
    End If
  End Sub

  '********************************************************************************
  '* 能力の補正計算
  '*    U						'室内外機高低差（Ｍ）
  '*    R						'冷媒相当管長（Ｍ）
  '*    Rev						'能力補正(Ac,Ah)
  '********************************************************************************
  Private Sub Calc_ACP_REV1(ByRef U As Single, ByRef R As Single, ByRef Rev As Single)

    Dim Ru(4) As Single            '冷媒管相当長の限界値
    Dim Re(4) As Single            '補正率（冷）

    Dim i As Single                'loop counter

    Ru(1) = 5 : Re(1) = 100
    Ru(2) = 20 : Re(2) = 95
    Ru(3) = 37.5 : Re(3) = 90
    Ru(4) = 57.5 : Re(4) = 85
    If U >= 0 Then
      'Indoor Machine(Cooler)が上
      For i = 1 To 4
        If U <= (-R + Ru(i)) Then
          If Re(i) = 100 Then
            Rev = Re(i)
          Else
            Rev = ((-R + Ru(i)) - U) / ((-R + Ru(i)) - (-R + Ru(i - 1))) * 5 + Re(i)
          End If
          Exit For
        End If
      Next i
    Else
      For i = 1 To 4
        If R <= Ru(i) Then
          If Re(i) = 100 Then
            Rev = Re(i)
          Else
            Rev = (Ru(i) - R) / (Ru(i) - Ru(i - 1)) * 5 + Re(i)
          End If
          Exit For
        End If
      Next i
    End If
    Rev = Int(Rev * 2 + 0.5) / 2
    If Rev > 100 Then Rev = 100
  End Sub

  Private Sub Calc_ACP_REV2(ByRef U As Single, ByRef R As Single, ByRef Rev As Single)

    Dim Ru(4) As Single	                   '冷媒管相当長の限界値
    Dim Re(4) As Single                        '補正率（冷）
    Dim i As Single                        'loop counter

    Dim Ak As Single = 1.8333333           '高低差の傾き11.0m/Deg

    Ru(1) = 0 : Re(1) = 100
    Ru(2) = 15 : Re(2) = 95
    Ru(3) = 32.5 : Re(3) = 90
    Ru(4) = 52.5 : Re(4) = 85
    If U >= 0 Then
      'Indoor Machine(Cooler)が上
      For i = 1 To 4
        If R <= Ru(i) Then
          If Re(i) = 100 Then
            Rev = Re(i)
          Else
            Rev = (Ru(i) - R) / (Ru(i) - Ru(i - 1)) * 5 + Re(i)
          End If
          Exit For
        End If
      Next i
    Else                              'Indoor Machine(cooler)が下
      For i = 1 To 4
        If R <= Ak * U + Ru(i) Then
          If Re(i) = 100 Then
            Rev = Re(i)
          Else
            Rev = (Ak * U + Ru(i) - R) / (Ru(i) - Ru(i - 1)) * 5 + Re(i)
          End If
          Exit For
        End If
      Next i
    End If
    Rev = Int(Rev * 2 + 0.5) / 2
    If Rev > 100 Then Rev = 100
  End Sub


  '********************************************************************************
  '* 能力の補正計算
  '*    kind					'Revise Kind
  '*    t						'Temperature
  '*    REV					'REVICE%
  '********************************************************************************
  Public Sub Calc_ACP_Revise(ByRef kind As Short, ByRef t As Single, ByRef Rev As Single)

    Dim sum As Single = 0        '計算結果
    Dim x As Single = t          '計算式の入力値
    Dim i As Single
    For i = 1 To ndk(kind)       'ndk()は外気温補正計算式の項数
      sum = sum + x ^ ll(i, kind) * dk(i, kind)
    Next i
    Rev = Int(sum * 2 + 0.5) / 2
  End Sub

  '***************************************************************
  '*   機械能力(rHc)、暖房能力(rHh)を取得する
  '***************************************************************
  Public Sub GetCapacity(ByRef ACPI As typAcp.ACPInformRec, ByRef ACPD As typAcps.ACPSelectDataRec, ByRef Hc As Integer, ByRef hh As Integer)
    Hc = 0                                                        '機械能力(冷) 
    hh = 0                                                        '暖房能力 
    Select Case (ACPI.Plan.Hz)
      Case 50
        Hc = ACPD.CapacityC50
      Case 60
        Hc = ACPD.CapacityC60
    End Select
    If ACPI.Syurui <= 2 Then
      Select Case (ACPI.Plan.Hojo)
        Case 1
          hh = ACPD.WhH
        Case 2
          hh = ACPD.EhH
        Case 3
          hh = ACPD.ShH
      End Select
    Else
      If (ACPI.Plan.Hojo = 0) Then
        Select Case (ACPI.Plan.Hz)
          Case 50
            hh = ACPD.CapacityH50
          Case 60
            hh = ACPD.CapacityH60
        End Select
      Else
        Select Case (ACPI.Plan.Hz)
          Case 50
            hh = ACPD.CapacityH50 + (ACPI.Machine.hekW * 1000)
          Case 60
            hh = ACPD.CapacityH60 + (ACPI.Machine.hekW * 1000)
        End Select
      End If
    End If
  End Sub
  '****************************************************************
  '*    冷媒相当管長限界値の取得
  '*     Umin         :高低差下限（Ｍ）
  '*     Umax         :高低差上限（Ｍ）
  '*     Rmax         :冷媒相当管長（Ｍ）
  '****************************************************************
  Public Sub GetNagasa(ByRef kW As Single, ByRef Umin As Integer, ByRef Umax As Integer, ByRef Rmax As Integer)
    Dim i As Short
    'マニュアルの取得値を列挙する
    Rmax = 130
    Umin = -35
    Umax = 50
  End Sub
  '*******************************************************************************
  '*  能力の補正率を求める(REVc,REVh)(機種数分)
  '*******************************************************************************
  Public Sub Get_ACP_Revise(ByRef ACPI As typAcp.ACPInformRec, ByRef REVc() As Single, ByRef REVh() As Single)
    Dim kind As Short
    Dim i As Short

    For i = 1 To 3
      REVc(i) = 100
      REVh(i) = 100
    Next i
    Select Case ACPI.Syurui
      Case 1                                                'package
        Dim REVkind As Short
        Dim EDB, U, t, R, Ra As Single
        'kind  Revise kindの設定
        t = ACPI.Machine.Wct
        If ACPI.Plan.AcCEDB < 26.5 Then
          REVkind = 2
        Else
          REVkind = 1
        End If
        Calc_ACP_Revise(REVkind, t, REVc(1))
      Case 2 To 4
        '-----   能力計算   ----------------------------------------------------------------
        Calc_ACPM_REV4(ACPI.Plan.hour, REVc(1))
        If ACPI.Plan.EG = 0 Then
          Calc_ACPM_EHP_REVh1(REVh(1))
        Else
          Calc_ACPM_REV5(ACPI.Plan.hour, REVc(1), REVh(1))
        End If
        '-----   設計仕様圧入 --------------------------------------------------------------
        Calc_ACPM_REV6(ACPI.Plan.AcCEWB, ACPI.Plan.AcHEDB, REVc(2), REVh(2))
        '-----   補正率
        Dim U, t, R, Ra As Single
        'kind  Revise kindの設定
        U = ACPI.Plan.Kouteisa
        R = ACPI.Plan.haikan
        Calc_ACP_REV3(U, R, REVc(3), REVh(3))
    End Select

  End Sub
  '****************************************************************************
  '*   PACKAGE A/Cの機種リストをマスタから取得し、選定する
  '*     ACPI.Machine.Kata				:08h00-18h00
  '****************************************************************************
  Public Function SelectACP(ByRef ACPI As typAcp.ACPInformRec, ByRef ACPD As typAcps.ACPSelectDataRec, ByRef LastCond As Short) As Short
    Dim RecNum As Short
    Dim fileNum As Short
    Dim tekiyou As Short
    Dim Hcmin, Hcmax, hz, hhmax, hhmin As Integer
    Dim js, je, PlanKata As Short
    Dim i As Short

    On Error GoTo Err_
    GBLDebugTrace.ZZEnt("SelectACP")

    SelectACP = 0


    '能力補正
    Calc能力補正(ACPI, Hcmin, hhmin, js, je, PlanKata)

    ACPI.Plan.Hz = GBL_Bukken.Hz                'PlanHz -->GBL_Bukken.Hz
    hz = ACPI.Plan.Hz
    RecNum = -1
    fileNum = FileOpenMan(GBL_SYSD & "ACPSELDT.ACE", "RAND_R", Len(ACPD))
    If fileNum < 0 Then
      SelectACP = -1
    Else
      For i = js To je
        FileGet(fileNum, ACPD, i)                               '機種マスター入出力
        tekiyou = ACPD.Tekiyou(PlanKata - 1)

        If tekiyou <> 0 Then
          Call GetCapacity(ACPI, ACPD, Hcmax, hhmax)
          Hcmax = Hcmax
          hhmax = hhmax                               '取得したCapacity
          If Hcmin <= Hcmax And hhmin <= hhmax Or
                ACPI.Plan.KeisanKubun = 2 And Hcmin <= Hcmax Or
                ACPI.Plan.KeisanKubun = 3 And hhmin <= hhmax Then
            ACPI.Machine.CapaC = Hcmax
            ACPI.Machine.CapaH = hhmax
            If ACPI.Machine.Kataban <> ACPD.Kataban Then
              ACPI.Machine.Kataban = ACPD.Kataban
              ACPI.Machine.CompreskW = ACPD.CompreskW
              ACPI.Machine.CompresCTL = ACPD.CompresCTL
              Select Case ACPI.Syurui
                Case 1
                  ACPI.Machine.CompresPos = 0             '屋外機に設置
                Case 2, 3
                  ACPI.Machine.CompresPos = 1             'ユニットに設置
                Case 4
                  ACPI.Machine.CompresPos = 2              '付属品として設置
              End Select
              Select Case ACPI.Plan.Hz
                Case 50
                  ACPI.Machine.WcW = ACPD.CoolW50
                  ACPI.Machine.WcL = ACPD.CoolL50
                Case 60
                  ACPI.Machine.WcW = ACPD.CoolW60
                  ACPI.Machine.WcL = ACPD.CoolL60
              End Select
              If ACPI.Plan.Kata = 1 Then             'ラインタイプ
                ACPI.Plan.VekW = ACPD.VeDirkWmin
              Else                                    '天井カセット
                ACPI.Plan.VekW = ACPD.VeDctkWmin
              End If
              ACPI.Machine.VeOkW = ACPD.VeOkW
              If ACPI.Syurui <= 2 Then
                Select Case ACPI.Plan.Hojo
                  Case 1
                    ACPI.Machine.Heat = ACPD.WhH
                    ACPI.Machine.HeWdt = 55
                    ACPI.Machine.HeW = ACPD.WhW
                    ACPI.Machine.HeWL = ACPD.WhL
                  Case 2
                    ACPI.Machine.Heat = ACPD.EhH
                    ACPI.Machine.hekW = ACPD.EhkW
                  Case 3
                    ACPI.Machine.Heat = ACPD.ShH
                    ACPI.Machine.HeSteam = ACPD.ShS
                End Select
              End If
              Select Case ACPI.Plan.StSyurui
                Case 1
                  ACPI.Machine.Steam = ACPD.Hum1
                Case 2
                  ACPI.Machine.Steam = ACPD.Hum2
                  ACPI.Machine.StkW = ACPD.HukW2
                Case 3
                  ACPI.Machine.Steam = ACPD.Hum3
                  ACPI.Machine.StkW = ACPD.HukW3
                Case 4
                  ACPI.Machine.Steam = ACPD.Hum4
                  ACPI.Machine.StkW = ACPD.HukW4
              End Select
            End If
            If ACPI.Syurui = 2 Or ACPI.Syurui = 3 Then
              ACPI.Machine.Heat = ACPI.Machine.rHh
            ElseIf ACPI.Syurui = 1 Then
              ACPI.Machine.Heat = ACPI.Plan.hh
            End If
            RecNum = 1
            Exit For
          End If
        End If
      Next
      If RecNum = -1 Then
        ACPI.Machine.CapaC = 0
        ACPI.Machine.CapaH = 0
      End If
      LastCond = RecNum
      SelectACP = 0
    End If
    If fileNum > 0 Then FileClose(fileNum)

    GBLDebugTrace.ZZExit("SelectACP")

    Exit Function


Err_:
    SelectACP = -2
    Err.Description = FileErrorMessage(Err.Number, "マスターファイル ACPSELDT.ACE")
    Err.Raise(Err.Number, Err.Source, Err.Description)       'Send back to Caller.
  End Function
  '****************************************************************************
  '*   PACKAGE A/Cの単位能力ファイルを読み込む PRDAT.ACE
  '****************************************************************************
  Public Function Read_ACP_Prdat() As Short
    Dim fileNum, i, j As Short
    Dim line As String
    Dim imax As Short

    On Error GoTo Err_
    GBLDebugTrace.ZZEnt("Read_ACP_Prdat")

    Read_ACP_Prdat = 0
    fileNum = FileOpenMan(GBL_SYSD & "PRDAT.ACE", "Input", 0)
    If fileNum < 0 Then
      Read_ACP_Prdat = -1
    Else
      For j = 1 To 14
        Input(fileNum, imax)
        ndk(j) = imax
        For i = 1 To imax
          line = LineInput(fileNum)
          dk(i, j) = CDbl(Mid(line, 1, 25))
          ll(i, j) = Mid(line, 26)
        Next i
      Next j
      Read_ACP_Prdat = 0
    End If
    If fileNum > 0 Then FileClose(fileNum)

    GBLDebugTrace.ZZExit("Read_ACP_Prdat")

    Exit Function


Err_:
    Read_ACP_Prdat = -2
    Err.Description = FileErrorMessage(Err.Number, "マスタファイル PRDAT.ACE")
    Err.Raise(Err.Number, Err.Source, Err.Description)       'Send back to Caller.
  End Function
  '****************************************************************************
  '*    機種選定(上下)
  '*    ACPI.Machine.Kata				:08h00-18h00
  '****************************************************************************
  Public Function SelectACP_UPDOWN(ByRef ACPI As typAcp.ACPInformRec, ByRef ACPD As typAcps.ACPSelectDataRec,
                                   ByRef kind As Short, ByRef LastCond As Short) As Short
    Dim RecNum As Short
    Dim fileNum As Short
    Dim tekiyou As Short
    Dim Hcmin, Hcmax, hz, hhmax, hhmin As Integer
    Dim js, je, PlanKata As Short
    Dim apos(40), crtpos As Short
    Dim cnt, pos As Short
    Dim i As Short

    On Error GoTo Err_
    GBLDebugTrace.ZZEnt("SelectACP_UPDOWN")
    SelectACP_UPDOWN = 0


    Dim bufSeldt As New typAcps.ACPSelectDataRec
    bufSeldt.Initialize()

    '能力補正
    Calc能力補正(ACPI, Hcmin, hhmin, js, je, PlanKata)

    ACPI.Plan.Hz = GBL_Bukken.Hz                'PlanHz -->GBL_Bukken.Hz
    hz = ACPI.Plan.Hz
    RecNum = -1
    fileNum = FileOpenMan(GBL_SYSD & "ACPSELDT.ACE", "RAND_R", Len(ACPD))
    If fileNum < 0 Then
      SelectACP_UPDOWN = -1
    Else
      crtpos = 0
      cnt = 0
      For i = js To je
        FileGet(fileNum, bufSeldt, i)                               '機種マスター入出力
        tekiyou = bufSeldt.Tekiyou(PlanKata - 1)

        If tekiyou <> 0 Then
          cnt += 1
          apos(cnt) = i
          If ACPI.Machine.Kataban = bufSeldt.Kataban Then '今、選定されている機種
            crtpos = cnt
          End If
        End If
      Next

      If crtpos = 0 Then
        If kind = 0 Then   '能力UP の場合
          i = apos(cnt)
        Else            'kind=1     能力DOWN の場合
          i = apos(1)
        End If
        If i = 0 Then GoTo SelAcp_End   '選定されるレコードがない
      Else
        If kind = 0 Then
          i = apos(crtpos - 1)
        Else
          i = apos(crtpos + 1)
        End If
        If i = 0 Then GoTo SelAcp_End   '選定されるレコードがない
      End If

      FileGet(fileNum, ACPD, i)                               '機種マスター入出力

      tekiyou = ACPD.Tekiyou(PlanKata - 1)

      If tekiyou = 0 Then GoTo SelAcp_End

      Call GetCapacity(ACPI, ACPD, Hcmax, hhmax)
      Hcmin = Hcmin                               '取得したCapacity
      hhmin = hhmin
      Hcmax = Hcmax
      hhmax = hhmax

      ACPI.Machine.CapaC = Hcmax
      ACPI.Machine.CapaH = hhmax
      If ACPI.Machine.Kataban <> ACPD.Kataban Then
        ACPI.Machine.Kataban = ACPD.Kataban
        ACPI.Machine.CompreskW = ACPD.CompreskW
        ACPI.Machine.CompresCTL = ACPD.CompresCTL
        Select Case ACPI.Syurui
          Case 1
            ACPI.Machine.CompresPos = 0             '屋外機に設置
          Case 2, 3
            ACPI.Machine.CompresPos = 1             'ユニットに設置
          Case 4
            ACPI.Machine.CompresPos = 2              '付属品として設置
        End Select
        Select Case ACPI.Plan.Hz
          Case 50
            ACPI.Machine.WcW = ACPD.CoolW50
            ACPI.Machine.WcL = ACPD.CoolL50
          Case 60
            ACPI.Machine.WcW = ACPD.CoolW60
            ACPI.Machine.WcL = ACPD.CoolL60
        End Select
        If ACPI.Plan.Kata = 1 Then             'ラインタイプ
          ACPI.Plan.VekW = ACPD.VeDirkWmin
        Else                                    '天井カセット
          ACPI.Plan.VekW = ACPD.VeDctkWmin
        End If
        ACPI.Machine.VeOkW = ACPD.VeOkW
        If ACPI.Syurui <= 2 Then
          Select Case ACPI.Plan.Hojo
            Case 1
              ACPI.Machine.Heat = ACPD.WhH
              ACPI.Machine.HeWdt = 55
              ACPI.Machine.HeW = ACPD.WhW
              ACPI.Machine.HeWL = ACPD.WhL
            Case 2
              ACPI.Machine.Heat = ACPD.EhH
              ACPI.Machine.hekW = ACPD.EhkW
            Case 3
              ACPI.Machine.Heat = ACPD.ShH
              ACPI.Machine.HeSteam = ACPD.ShS
          End Select
        End If

        If ACPI.Syurui = 2 Or ACPI.Syurui = 3 Then
          ACPI.Machine.Heat = ACPI.Machine.rHh
        ElseIf ACPI.Syurui = 1 Then
          ACPI.Machine.Heat = ACPI.Plan.hh
        End If


        Select Case ACPI.Plan.StSyurui
          Case 1
            ACPI.Machine.Steam = ACPD.Hum1
          Case 2
            ACPI.Machine.Steam = ACPD.Hum2
            ACPI.Machine.StkW = ACPD.HukW2
          Case 3
            ACPI.Machine.Steam = ACPD.Hum3
            ACPI.Machine.StkW = ACPD.HukW3
          Case 4
            ACPI.Machine.Steam = ACPD.Hum4
            ACPI.Machine.StkW = ACPD.HukW4
        End Select
      End If
      RecNum = 1
SelAcp_End:
      If RecNum = -1 Then
        ACPI.Machine.CapaC = 0
        ACPI.Machine.CapaH = 0
      End If
      LastCond = RecNum
      SelectACP_UPDOWN = 0
    End If
    If fileNum > 0 Then FileClose(fileNum)

    GBLDebugTrace.ZZExit("SelectACP_UPDOWN")

    Exit Function


Err_:
    SelectACP_UPDOWN = -2
    Err.Description = FileErrorMessage(Err.Number, "マスターファイル ACPSELDT.ACE")
    Err.Raise(Err.Number, Err.Source, Err.Description)       'Send back to Caller.
  End Function
  '****************************************************************************
  '*    選定される機種の範囲を取得
  '****************************************************************************
  Private Sub GetSelectRange(ByRef ACPI As typAcp.ACPInformRec, ByRef js As Short, ByRef je As Short, ByRef PlanKata As Short)
    '選択された機器に対する選定範囲を取得

    If ACPI.Syurui = 4 Then
      Select Case ACPI.Plan.Kata
        Case 1, 2 : PlanKata = 1
        Case 3 : PlanKata = 2
        Case 4, 5, 6, 7 : PlanKata = 1
        Case 8 : PlanKata = 4
        Case 9 : PlanKata = 5
        Case 10 : PlanKata = 6
      End Select
    Else
      PlanKata = ACPI.Plan.Kata
    End If

    '機種範囲
    Select Case ACPI.Syurui
      Case 1
        js = 1
        je = 8
      Case 2
        js = 9
        je = 17
      Case 3
        js = 18
        je = 21
      Case 4
        js = 22
        je = 28
    End Select
  End Sub
  '********************************************************************************
  '*    機種選定(上下)
  '*             ## 既に選定されるＤＢが決定している場合に使用
  '*    ACPI.Machine.Kata				:08h00-18h00
  '********************************************************************************
  Public Function LoadACP(ByRef ACPI As typAcp.ACPInformRec, ByRef ACPD As typAcps.ACPSelectDataRec, ByRef LastCond As Short) As Short
    Dim js, je, PlanKata As Short
    Dim RecNum As Short
    Dim fileNum As Short
    Dim i As Short
    On Error GoTo Err_
    GBLDebugTrace.ZZEnt("LoadACP")

    LoadACP = 0
    GetSelectRange(ACPI, js, je, PlanKata)
    RecNum = -1
    fileNum = FileOpenMan(GBL_SYSD & "ACPSELDT.ACE", "RAND_R", Len(ACPD))
    If fileNum < 0 Then
      LoadACP = -1
    Else
      For i = js To je
        FileGet(fileNum, ACPD, i)                               '機種マスター入出力
        If Trim(ACPI.Machine.Kataban) = Trim(ACPD.Kataban) Then
          RecNum = 0
          Exit For
        End If
      Next
      If RecNum = -1 Then
        ACPI.Machine.CapaC = 0
        ACPI.Machine.CapaH = 0
      End If
      LastCond = RecNum

      LoadACP = 0

    End If
    If fileNum > 0 Then FileClose(fileNum)


    GBLDebugTrace.ZZExit("LoadACP")


    Exit Function


Err_:
    LoadACP = -2
    Err.Description = FileErrorMessage(Err.Number, "マスターファイル ACPSELDT.ACE")
    Err.Raise(Err.Number, Err.Source, Err.Description)       'Send back to Caller.


  End Function

  Private Sub Calc_ACP_REV3(ByRef U As Object, ByRef R As Object, ByRef REVc As Object, ByRef REVh As Object)
    Const BB = 3.66666            'Cooler 基準能力(mKW)
    Const BH = 7.333333           'Heater 基準能力(mKW)
    Dim Ak As Single = 0.3        '傾き(冷)
    Dim REV As Single
    Dim Bk As Single = 0.096153535


    REV = 100 - ((R + U * Bk) - BB) * Ak                 'Cooler
    REVc = Round.AROUND(REV, 2)

    If REVc > 100 Then REVc = 100
    If R <= BH Then
      REVc = 100
    End If

    Ak = 0.08108108                                     '傾き(暖)
    REV = 100 - (R - BH) * Ak          'Heater
    REVh = Round.AROUND(REV, 2)
    If REVh > 100 Then REVh = 100

  End Sub

End Module
