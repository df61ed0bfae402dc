' Loads one room record into the room input form and tracks edits against a baseline.
' Activate_Renamed runs KInpRoomSubMain once; it fills the system symbol lists, reads a control
' string to choose between editing an existing room (NOWREC) and copying one into a free slot
' (CPYNOW), prepares EDT and displays it. DispRoomDataBack then records the baseline. The change
' handlers write edits into EDT and compare them with BAKROOM entries to switch individual update
' flags through SetEnabledKoushin; handlers that test FrmActivateFlag ignore events until it
' becomes 1 at the end of activation. cmdKOUSIN and cmdOK both run Koushin; cmdKOUSIN keeps the
' form open with cleared flags, cmdOK closes it, and cmdCANCEL closes without running it.
Option Strict Off
Option Explicit On

Imports FarPoint.Win.Spread
Partial Friend Class frmKInpRoom
	Inherits System.Windows.Forms.Form
	
    '******************************************************************************
    '*NAME:DispKTDATA
    '*功能：KeitoKiten情報をコントロールに表示
    '*入力：EDT    :排気、給気系統情報を表示するデータ
    ' :排気系統記号:(INPUT)KeitoRecのKeitoKigou()
    ' :排気系統名称:(INPUT)KeitoRecのKeitoName()
    ' :給気系統記号:(INPUT)KeitoRecのKeitoKigou()
    ' :給気系統名称:(INPUT)KeitoRecのKeitoName()
    '*出力：無し
    '*備考:
    '******************************************************************************
    Private Sub DispKTDATA(ByRef EDT As typAcr.RoomConditionRec, ByRef 排気系統記号 As String, ByRef 排気系統名称 As String, ByRef 給気系統記号 As String, ByRef 給気系統名称 As String)

        '[V3]
        cboKeitouKigou(0).Text = RTrim(排気系統記号)
        'End 2014/11/26

        TXTKeitouMeisyou(0).Text = RTrim(排気系統名称)
        ' Control index 0 is the exhaust side and 1 the supply side; label 0 shows the calculated
        ' volume and label 1 the decided one, each passed through Strf with arguments 8 and 0.
        lblEAQ(0).Text = Strf(EDT.VRM.EXKeisan, 8, 0)
        lblEAQ(1).Text = Strf(EDT.VRM.EXKettei, 8, 0)

        '[V3]
        cboKeitouKigou(1).Text = RTrim(給気系統記号)
        'End 2014/11/26

        TXTKeitouMeisyou(1).Text = RTrim(給気系統名称)
        lblSAQ(0).Text = Strf(EDT.VRM.SAKeisan, 8, 0)
        lblSAQ(1).Text = Strf(EDT.VRM.SAKettei, 8, 0)

    End Sub

    '******************************************************************************
    '*NAME:DispKTDATABack
    '*功能：コントロールに表示した値を退避データに保存
    '*入力：EDT    :排気、給気系統情報を表示するデータ
    ' :排気系統記号:(INPUT)KeitoRecのKeitoKigou()
    ' :排気系統名称:(INPUT)KeitoRecのKeitoName()
    ' :給気系統記号:(INPUT)KeitoRecのKeitoKigou()
    ' :給気系統名称:(INPUT)KeitoRecのKeitoName()
    '*出力：無し
    '*備考:
    '******************************************************************************
    Private Sub DispKTDATABack(ByRef EDT As typAcr.RoomConditionRec, ByRef 排気系統記号 As String, ByRef 排気系統名称 As String, ByRef 給気系統記号 As String, ByRef 給気系統名称 As String)

        ' BAKROOM slots 4 to 7 hold the exhaust symbol, name, calculated and decided volumes, and
        ' slots 8 to 11 hold the same four supply values. The change handlers read them back as (i
        ' * 4) + 4 for the symbol and (i * 4) + 5 for the name, with i being 0 for exhaust and 1
        ' for supply.
        BAKROOM(4) = RTrim(排気系統記号)
        BAKROOM(5) = RTrim(排気系統名称)
        BAKROOM(6) = Strf(EDT.VRM.EXKeisan, 8, 0)
        BAKROOM(7) = Strf(EDT.VRM.EXKettei, 8, 0)
        BAKROOM(8) = RTrim(給気系統記号)
        BAKROOM(9) = RTrim(給気系統名称)
        BAKROOM(10) = Strf(EDT.VRM.SAKeisan, 8, 0)
        BAKROOM(11) = Strf(EDT.VRM.SAKettei, 8, 0)

    End Sub
    '******************************************************************************
    '*NAME:KInpRoomSubMain
    '*功能：選択された室データを取得し、各コントロールへの設定を行う
    '*入力：GBL_NOWREC
    '      GBL_RMDINDEX(NOWREC).Cond(室条件)
    '      GBL_VKT(K)
    '      GBL_VKTINDEX(K)
    '      GBL_NUMVKT
    '*出力：0:Normal  エラー時は負の値を返す
    '      EDT
    '       :排気系統記号:(INPUT)VclRecのKeitoKigou()
    '       :排気系統名称:(INPUT)VclRecのKeitoName()
    '       :給気系統記号:(INPUT)VclRecのKeitoKigou()
    '       :給気系統名称:(INPUT)VclRecのKeitoName()
    '       :GBL_NUMVKT
    '*備考:
    '******************************************************************************
    Private Function KInpRoomSubMain() As Short

        ' KeibiKBN is the control string checked after FILVSL.ReadVSL; its first six characters
        ' select the start mode and the text from character 8 onward is a record index.
        Dim KeibiKBN As String
        Dim ret As Short
        Dim i As Short
        Dim COPYINDEX As Short '複写元レコードインデックス
        Dim KTCNT As Short '換気系統リストカウンタ
        Dim rtn As Short

        ' ret is set only on error paths, so it stays 0 when every read succeeds.
        KInpRoomSubMain = 0

        GBLDebugTrace.ZZEnt("KInpRoomSubMain")

        'EDT初期設定
        EDT = EMPTYROMREC.Clone

        ' Both symbol lists are rebuilt from scratch on every load.
        cboKeitouKigou(0).Items.Clear()
        cboKeitouKigou(1).Items.Clear()
        For i = 1 To gblACVind.GBL_NUMVKT
            ' Type 1 goes to list 0 (exhaust) and type 2 to list 1 (supply); other types are
            ' skipped. At most GBL_NUMVKT index entries are scanned.
            If gblACVind.GBL_VKT(gblACVind.GBL_VKTINDEX(i)).Syubetu = 1 Or gblACVind.GBL_VKT(gblACVind.GBL_VKTINDEX(i)).Syubetu = 2 Then
                cboKeitouKigou(gblACVind.GBL_VKT(gblACVind.GBL_VKTINDEX(i)).Syubetu - 1).Items.Add(RTrim(gblACVind.GBL_VKT(gblACVind.GBL_VKTINDEX(i)).Kigou))
                If cboKeitouKigou(gblACVind.GBL_VKT(gblACVind.GBL_VKTINDEX(i)).Syubetu - 1).Items.Count = gblACVind.GBL_NUMVKT Then Exit For
            End If
        Next

        '現在レコードファイルの読み込み
        rtn = FILVSL.ReadVSL(KeibiKBN)

            ' For example "NOWREC 12" gives Mid(KeibiKBN, 8) = "12", so nowrec becomes 12;
            ' character 7 is never read.
            If rtn < 0 Then
                ret = rtn
                GoTo ProcExit
            ElseIf Mid(KeibiKBN, 1, 6) = "NOWREC" Then '通常条件で起動された場合の処理
                '読み込んだ制御情報よりレコード番号を取得
                nowrec = CShort(Mid(KeibiKBN, 8))
                ' PVT_recno keeps the file record number so that nowrec can be found again after
                ' the room list is rebuilt on save.
                PVT_recno = gblACVind.GBL_RMDINDEX(nowrec).RecNo
                Select Case gblACVind.GBL_RMDINDEX(nowrec).Cond
                    ' Cond 1 reads the room and also its calculation rows; any nonzero return from
                    ' GetVRoom aborts, while only negative returns abort for Cond 255.
                    Case 1
                        rtn = GetVRoom(gblACVind.GBL_RMDINDEX(nowrec).RecNo, ROMREC)
                        If rtn <> 0 Then
                            ret = rtn
                            GoTo ProcExit
                        Else
                            EDT = ROMREC.Clone
                            rtn = FILVCL.REDVCL(ROMREC.VRM.KeisanID, CALCREC, CALCNUM)
                            If rtn < 0 Then
                                ret = rtn
                                GoTo ProcExit
                            End If
                        End If
                        spdKRoom.Enabled = True
                    ' Cond 255 reads the room without its calculation rows and leaves
                    ' spdKRoom.Enabled unchanged here.
                    Case 255
                        rtn = GetVRoom(gblACVind.GBL_RMDINDEX(nowrec).RecNo, ROMREC)
                        If rtn < 0 Then
                            ret = rtn
                            GoTo ProcExit
                        Else
                            EDT = ROMREC.Clone
                        End If
                    ' Any other Cond starts from an empty record, and the grid is enabled so the
                    ' user can type the room data.
                    Case Else
                        ROMREC = EMPTYROMREC.Clone
                        'グリッド表示によりEDTへ値を格納するため
                        EDT = ROMREC.Clone
                        spdKRoom.Enabled = True
                End Select

                ' Fills EXKigou, EXMeisyou, SAKigou and SAMeisyou from the system tables for the
                ' record in EDT; later handlers compare user input against these.
                SetInpKeitoInf(EDT, gblACVind.GBL_VKT, gblACVind.GBL_NUMVKT, gblACVind.GBL_VKTINDEX, EXKigou, EXMeisyou, SAKigou, SAMeisyou)

            ElseIf Mid(KeibiKBN, 1, 6) = "CPYNOW" Then '複写条件で起動された場合の処理

                '複写元のレコード番号を取り出す
                COPYINDEX = CShort(Mid(KeibiKBN, 8))
                'レコードファイル中の空きレコードを取り出す（結果なしの室(255)は飛ばす）
                nowrec = gblACVind.GBL_NUMRMD + 1
                ' The search starts just past the last used room index and skips entries whose
                ' Cond is 255, so the first later slot with any other Cond becomes the target
                ' record.
                Do While gblACVind.GBL_RMDINDEX(nowrec).Cond = 255
                    nowrec = nowrec + 1
                Loop
                PVT_recno = gblACVind.GBL_RMDINDEX(nowrec).RecNo
                'レコードファイルよりレコードの読込
                rtn = GetVRoom(gblACVind.GBL_RMDINDEX(COPYINDEX).RecNo, CPYREC)
                If rtn < 0 Then
                    ret = rtn
                    GoTo ProcExit
                Else
                    'レコードをコントロールに表示
                    ROMREC = EMPTYROMREC.Clone
                    'グリッド表示によりEDTへ値を格納するため
                    EDT.Cond = 0
                    ' The copy keeps size, volume, system and occupancy values but blanks floor,
                    ' symbol and name and sets Cond 0, so the new room must be named before
                    ' saving.
                    EDT.ROOM.Kai = ""
                    EDT.ROOM.Kigou = ""
                    EDT.ROOM.Meisyou = ""
                    EDT.ROOM.MENSEKI = CPYREC.ROOM.MENSEKI
                    EDT.ROOM.TAKASA = CPYREC.ROOM.TAKASA
                    EDT.ROOM.Youseki = CPYREC.ROOM.Youseki
                    EDT.VRM.Syubetu = CPYREC.VRM.Syubetu
                    EDT.VRM.FukaKouryo = CPYREC.VRM.FukaKouryo
                    EDT.VRM.KeisanNo = CPYREC.VRM.KeisanNo
                    ' The calculation ID of the copy becomes the target record number, which keeps
                    ' its calculation rows apart from those of the source room.
                    EDT.VRM.KeisanID = gblACVind.GBL_RMDINDEX(nowrec).RecNo
                    EDT.VRM.EXKeitouID = CPYREC.VRM.EXKeitouID
                    EDT.VRM.EXKeisan = CPYREC.VRM.EXKeisan
                    EDT.VRM.EXKettei = CPYREC.VRM.EXKettei
                    EDT.VRM.SAKeitouID = CPYREC.VRM.SAKeitouID
                    EDT.VRM.SAKeisan = CPYREC.VRM.SAKeisan
                    EDT.VRM.SAKettei = CPYREC.VRM.SAKettei
                    EDT.VRM.Kaisu = CPYREC.VRM.Kaisu
                    EDT.ACN.MITSUDO = CPYREC.ACN.MITSUDO
                    EDT.ACN.NHITO = CPYREC.ACN.NHITO
                    ' (プランニング(作用温度等)用)
                    If CPYREC.VRM.KeisanNo = 2 Then
                        EDT.VRM.Calckind = CPYREC.VRM.Calckind
                        EDT.VRM.GAIKI = CPYREC.VRM.GAIKI
                    Else
                        EDT.VRM.Calckind = 0 'nomal
                        EDT.VRM.GAIKI = 0.0
                    End If

                    rtn = FILVCL.REDVCL(CPYREC.VRM.KeisanID, CALCREC, CALCNUM)
                    If rtn < 0 Then
                        ret = rtn
                        GoTo ProcExit
                    End If
                    '複写元データとは計算IDを替える ->この時に計算ファイルは複写する
                    For i = 1 To CALCNUM Step 1
                        ' Every loaded calculation row is relabelled with the new record number so
                        ' that the rows belong to the copy.
                        CALCREC(i).ID = gblACVind.GBL_RMDINDEX(nowrec).RecNo
                    Next i

                    ' System symbols and names are resolved from the source record CPYREC, not
                    ' from EDT.
                    SetInpKeitoInf(CPYREC, gblACVind.GBL_VKT, gblACVind.GBL_NUMVKT, gblACVind.GBL_VKTINDEX, EXKigou, EXMeisyou, SAKigou, SAMeisyou)

                End If
            End If

            ' CALCFLG is decided before the defaults below, so a record with KeisanNo 0 gets
            ' CALCFLG 0 even though it is then shown as method 1.
            If EDT.VRM.KeisanNo > 0 Then
                CALCFLG = 1
            Else
                CALCFLG = 0
            End If

            ' Zero values are replaced by defaults: type 3 and calculation method 1.
            If EDT.VRM.Syubetu = 0 Then EDT.VRM.Syubetu = 3
            If EDT.VRM.KeisanNo = 0 Then EDT.VRM.KeisanNo = 1
            Call DispRoomData(EDT, EXKigou, EXMeisyou, SAKigou, SAMeisyou)


ProcExit:
        ' Every GoTo ProcExit passes through here, so the trace exit runs on success and on
        ' failure alike.
        KInpRoomSubMain = ret

        GBLDebugTrace.ZZExit("KInpRoomSubMain " & CStr(ret))

    End Function
	Private Sub cboKankiSyubetsu_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboKankiSyubetsu.SelectedIndexChanged
		
		' Events raised while the form is loading are ignored until Activate_Renamed sets the flag
		' to 1.
		If FrmActivateFlag <> 1 Then Exit Sub
		
		On Error GoTo ERR
		
		Dim i As Short
		
		GBLDebugTrace.ZZStart("frmKInpRoom:cboKankiSyubetsu_Click")
		
		EnabledES() 'frmKIntk11aをES設定後Enabled制御をする

        ' DataSet
        EDT.VRM.Syubetu = CByte(cboKankiSyubetsu.SelectedIndex + 1) '0基底 を 1基底へ


        ' BAKROOM(0) holds the baseline type, and update flag 6 tracks a type change.
        If EDT.VRM.Syubetu <> BAKROOM(0) Then
            SetEnabledKoushin(6, True)
        Else
            SetEnabledKoushin(6, False)
        End If

        For i = 0 To 1
            ' i = 0 compares the exhaust name with BAKROOM(5) and sets flag 11; i = 1 compares the
            ' supply name with BAKROOM(9) and sets flag 12.
            If RTrim(TXTKeitouMeisyou(i).Text) <> RTrim(BAKROOM((i * 4) + 5)) Then 'V4.0
                SetEnabledKoushin((8 + 1 + 1 + 1) + i, True)
            Else
                SetEnabledKoushin((8 + 1 + 1 + 1) + i, False)
            End If
        Next


        Exit Sub
		
ERR: 
		GBLDebugTrace.TraceBack()
	End Sub
	Private Sub cboKeisanHoushiki_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboKeisanHoushiki.SelectedIndexChanged
		
		Dim Cond As Short
		Dim ret As Short
		
		' The form stays disabled while the method change is confirmed and applied; the error path
		' also re-enables it.
		Me.Enabled = False
		
		If FrmActivateFlag = 1 Then
		
			On Error GoTo ERR
		
			GBLDebugTrace.ZZStart("frmKInpRoom:cboKeisanHoushiki_Click")
		
			' A nonzero Cond from CheckRoomInf rejects the change and restores the combo to the
			' current method.
			Call CheckRoomInf(EDT, Cond)
		
			If Cond = 0 Then
				' The method number is the second field of the selected item text, read with
				' MidDelim.
				If (EDT.VRM.KeisanNo <> CShort(MidDelim(cboKeisanHoushiki.Items.Item(cboKeisanHoushiki.SelectedIndex).ToString, 2))) Then

					ret = MsgBox("計算方式を変更します。よろしいですか？", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "換気量計算の計算方式変更")
					If ret = MsgBoxResult.Yes Then
						' DataSet
						BAKROOM(2) = EDT.VRM.KeisanNo
						EDT.VRM.KeisanNo = CShort(MidDelim(cboKeisanHoushiki.Items.Item(cboKeisanHoushiki.SelectedIndex).ToString, 2))
						Call KeisanControl(0, EDT, EXKigou, EXMeisyou, SAKigou, SAMeisyou)
					Else
						' On No, the combo is set back to the stored method.
						Call setKeisanHoushiki(EDT.VRM.KeisanNo)
					End If
				End If
				' BAKROOM(1) holds the baseline method, and update flag 7 tracks a difference from
				' it.
				If (EDT.VRM.KeisanNo <> BAKROOM(1)) Then
					SetEnabledKoushin(7, True)
				Else
					SetEnabledKoushin(7, False)
				End If
			Else
				' The flag is cleared around setKeisanHoushiki so that a SelectedIndexChanged
				' raised by the reset skips straight to re-enabling the form.
				FrmActivateFlag = 0
				Call setKeisanHoushiki(EDT.VRM.KeisanNo)
				FrmActivateFlag = 1
			End If

		End If

        Me.Enabled = True

        Exit Sub
		
ERR: 
		GBLDebugTrace.TraceBack()
		Me.Enabled = True
	End Sub
	Private Sub cboKeitouKigou_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        '系統記号
		Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(eventSender)

        GBLDebugTrace.ZZStart("frmKInpRoom:cboKeitouKigou_Click")

        If FrmActivateFlag <> 1 Then Exit Sub

        ' A selection from the list is handled exactly like leaving the box.
        cboKeitouKigou_Leave(cboKeitouKigou(Index), New System.EventArgs())

		Exit Sub
		
	End Sub
	Private Sub cboKeitouKigou_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs)
        '系統記号
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(eventSender)

        ' Enter commits the typed symbol at once; the key itself is passed through unchanged.
        If KeyAscii = System.Windows.Forms.Keys.Return Then
            cboKeitouKigou_Leave(cboKeitouKigou(Index), New System.EventArgs())
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
		
	End Sub
	Private Sub cboKeitouKigou_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        '系統記号
		Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(eventSender)
		
		On Error GoTo ERR
		
		Dim SubIndex As Short
		Dim LEndex As Short
		Dim NAME As String
		Dim KIGOU As String
		Dim BAKKIGOU As String
		
		GBLDebugTrace.ZZStart("frmKInpRoom:cboKeitouKigou_LostFocus")
		
		' BAKKIGOU is the symbol accepted last for this side, so the lookup runs only when the
		' text really changed.
		If Index = 0 Then
			BAKKIGOU = RTrim(EXKigou)
		Else
			BAKKIGOU = RTrim(SAKigou)
		End If
		
		'スペースはカット、半角大文字変換
		NAME = RTrim(cboKeitouKigou(Index).Text)
		' Input is converted to narrow characters and cut to 10 characters; for example "ＥＡ１  "
		' becomes "EA1".
		KIGOU = Strings.Left(StrConv(NAME, vbNarrow), 10)
		cboKeitouKigou(Index).Text = KIGOU
		
		If KIGOU <> "" Then
			If BAKKIGOU <> KIGOU Then
				' The system type passed is Index + 1, matching the list filling in
				' KInpRoomSubMain: 1 is exhaust and 2 is supply.
				Call SearchVKeitou((Index + 1), KIGOU, gblACVind.GBL_VKTINDEX, gblACVind.GBL_VKT, gblACVind.GBL_NUMVKT, LEndex)
				' A positive LEndex is a match; the stored ID is that index position, and the name
				' comes from GBL_VKT through GBL_VKTINDEX.
				If LEndex > 0 Then
					NAME = RTrim(gblACVind.GBL_VKT(gblACVind.GBL_VKTINDEX(LEndex)).Meisyou)
					
					If Index = 0 Then
						EDT.VRM.EXKeitouID = LEndex
					Else
						EDT.VRM.SAKeitouID = LEndex
					End If
					lblKeitouCond(Index).Visible = False
                    TXTKeitouMeisyou(Index).Text = NAME
                Else
					' For an unknown symbol the ID is cleared, the name is blanked and the warning
					' label is shown.
					NAME = ""
					If Index = 0 Then
						EDT.VRM.EXKeitouID = 0
					Else
						EDT.VRM.SAKeitouID = 0
					End If
					Beep()
					lblKeitouCond(Index).Visible = True
                    TXTKeitouMeisyou(Index).Text = NAME

				End If

				' Running the name's leave logic keeps the name-change state in step with the new
				' or blank name.
				TXTKeitouMeisyou_Leave(TXTKeitouMeisyou(Index), New System.EventArgs())

			End If
			If Index = 0 Then
				EXKigou = KIGOU
			Else
				SAKigou = KIGOU
			End If
		Else
			Beep()
			lblMessage.Text = "系統記号を入力してください。"
			If Index = 0 Then
				' An empty symbol is stored as 10 spaces, so the next non-empty entry differs from
				' it after RTrim and triggers a lookup.
				EXKigou = Space(10)
			Else
				SAKigou = Space(10)
			End If
		End If
		
		' Index 0 compares with BAKROOM(4) and sets flag 9; Index 1 compares with BAKROOM(8) and
		' sets flag 10.
		If KIGOU <> RTrim(BAKROOM((Index * 4) + 4)) Then
			SetEnabledKoushin((7 + 1 + 1) + Index, True)
		Else
			SetEnabledKoushin((7 + 1 + 1) + Index, False)
		End If
		
		Exit Sub
		
ERR: 
		GBLDebugTrace.TraceBack()
	End Sub

	Private Sub Check1_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Check1.CheckStateChanged
		
        ' CheckState maps to 0 for unchecked, 1 for checked and 2 for indeterminate; the baseline
        ' is BAKROOM(15) and the change flag is 20.
        EDT.VRM.FukaKouryo = CByte(Check1.CheckState)
        If EDT.VRM.FukaKouryo <> BAKROOM(20 - 5) Then
            SetEnabledKoushin(20, True)
        Else
            SetEnabledKoushin(20, False)
        End If
        
	End Sub
	Private Sub cmdCANCEL_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCANCEL.Click
		
		GBLDebugTrace.ZZStart("frmKInpRoom:cmdCANCEL_Click")
		
		' Closes without running Koushin, so edits held only in EDT are not saved.
		Call frmKSelRoom.EndChildForm(True)
		
		Me.Close()
		
	End Sub
	Private Sub cmdGoKanki_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdGoKanki.Click
		
		Dim ret As Short
		Dim Cond As Short
		
		On Error GoTo ERR
		
		GBLDebugTrace.ZZStart("frmKInpRoom:cmdGoKanki_Click")
		
		Call CheckRoomInf(EDT, Cond)
        If Cond = 0 Then
            ' As in the method combo, BAKROOM(2) is set before KeisanControl, here from the
            ' current method and with mode 1 instead of 0.
            BAKROOM(2) = EDT.VRM.KeisanNo
            Call KeisanControl(1, EDT, EXKigou, EXMeisyou, SAKigou, SAMeisyou)
        End If
        Exit Sub
		
ERR: 
		GBLDebugTrace.TraceBack()
	End Sub
	Private Sub cmdKOUSIN_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdKOUSIN.Click
		
		Dim Index As Integer
		Dim ret As Short
		Dim Cond As Short
		
		On Error GoTo ERR
		
		GBLDebugTrace.ZZStart("frmKInpRoom:cmdKOUSIN_Click")
		
		' Pending UI events are processed first so that edits still in progress reach EDT before
		' Koushin runs.
		System.Windows.Forms.Application.DoEvents()
		
		ret = Koushin(Cond)
		
        ' A negative Cond moves focus to the offending input: -3 to grid cell (0, 0), -1 and -2 to
        ' cell (0, 1), -9 to the ventilation button and -8 or -7 to the exhaust or supply symbol;
        ' other values move nothing.
        If Cond < 0 Then
            If Cond = -3 Then
                spdKRoom_Sheet1.SetActiveCell(0, 0)
                spdKRoom.Focus()
            ElseIf Cond > -3 Then
                spdKRoom_Sheet1.SetActiveCell(0, 1)
                spdKRoom.Focus()
            ElseIf Cond = -9 Then
                cmdGoKanki.Focus()
            ElseIf Cond = -8 Then
                cboKeitouKigou(0).Focus()
            ElseIf Cond = -7 Then
                cboKeitouKigou(1).Focus()
                ' End V4.0
            End If
        Else
            Call frmKSelRoom.SetRoom()
            ' After SetRoom rebuilds the list, nowrec is found again by matching PVT_recno; with
            ' no match it keeps its old value.
            For Index = 1 To gblACVind.GBL_NUMRMD
                If PVT_recno = gblACVind.GBL_RMDINDEX(Index).RecNo Then
                    nowrec = CShort(Index)
                    Exit For
                End If
            Next

            ' The saved data becomes the new baseline, and change flags 1 to 16 and 20 are cleared.
            ROMREC = EDT
            For Index = 1 To 16
                SetEnabledKoushin(Index, False)
            Next
            SetEnabledKoushin(20, False)
        End If
		Exit Sub
		
ERR: 
		GBLDebugTrace.TraceBack()
	End Sub
	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
		
		Dim Index As Short
		Dim ret As Short
		Dim Cond As Short
		
		On Error GoTo ERR
		
		GBLDebugTrace.ZZStart("frmKInpRoom:cmdOK_Click")
		
		System.Windows.Forms.Application.DoEvents()
        ' setDataForFilePut runs before the system count check, so EDT is prepared even when the
        ' check stops the save.
        EDT.setDataForFilePut()

        ' A nonzero result stops the save before Koushin runs, with a message naming the limit of
        ' 750 systems.
        If miCheckEmptyKeitoRec() <> 0 Then
            MsgBox("確定の結果、換気系統数が" & CShort(750).ToString("0") & "を超えます。" & vbCrLf & _
                          "確定できません。", MsgBoxStyle.Exclamation, Me.Text)
            Exit Sub
        End If

		ret = Koushin(Cond)
        ' Focus handling matches cmdKOUSIN, with -4 and -5 also going to grid cells (0, 3) and (0,
        ' 4).
        If Cond < 0 Then
            If Cond = -3 Then
                spdKRoom_Sheet1.SetActiveCell(0, 0)
                spdKRoom.Focus()
            ElseIf Cond > -3 Then
                spdKRoom_Sheet1.SetActiveCell(0, 1)
                spdKRoom.Focus()
            ElseIf Cond = -4 Then
                spdKRoom_Sheet1.SetActiveCell(0, 3)
                spdKRoom.Focus()
            ElseIf Cond = -5 Then
                spdKRoom_Sheet1.SetActiveCell(0, 4)
                spdKRoom.Focus()
            ElseIf Cond = -7 Then
                cboKeitouKigou(1).Focus()
            ElseIf Cond = -8 Then
                cboKeitouKigou(0).Focus()
            ElseIf Cond = -9 Then
                cmdGoKanki.Focus()
                ' End V4.0
            End If
        Else
            Call frmKSelRoom.SetRoom()

            For Index = 1 To gblACVind.GBL_NUMRMD
                If PVT_recno = gblACVind.GBL_RMDINDEX(Index).RecNo Then
                    nowrec = Index
                    Exit For
                End If
            Next

            ' Only a successful Koushin ends the child form and closes this window.
            Call frmKSelRoom.EndChildForm(True)

            Me.Close()
        End If
		
		Exit Sub
		
ERR: 
		GBLDebugTrace.TraceBack()
	End Sub
	
	Public Sub Activate_Renamed()

        ' Loading runs only while the flag is 0; a failed load returns with the flag still 0, so
        ' the next activation tries again.
        If FrmActivateFlag = 0 Then
            On Error GoTo ERR

            Dim ret As Short


            GBLDebugTrace.ZZStart("frmKInpRoom:Init")

            ret = KInpRoomSubMain()
            If ret <> 0 Then
                ' The MDI parent is re-enabled on every exit path: failure, success and error.
                frmACE.MDIEnabled = True
                Exit Sub
            End If

            ' Records the loaded values as the BAKROOM baseline that every change handler compares
            ' with.
            DispRoomDataBack(EDT, EXKigou, EXMeisyou, SAKigou, SAMeisyou)
            Call Resize_Renamed()

            Call System.Windows.Forms.Application.DoEvents()

            ' The frame is shown only after loading and resizing are done.
            Me.Frame1.Visible = True

            frmACE.MDIEnabled = True

            ' The grid gets focus when the load enabled it; otherwise focus goes to the
            ' ventilation type combo.
            If spdKRoom.Enabled Then
                spdKRoom.Focus()
            Else
                Me.cboKankiSyubetsu.Focus()
            End If

            ' Set last, so that changes made to controls during loading do not raise update flags.
            FrmActivateFlag = 1

        End If
        Exit Sub

ERR:
        GBLDebugTrace.TraceBack()
        frmACE.MDIEnabled = True
        Exit Sub
    End Sub

End Class
