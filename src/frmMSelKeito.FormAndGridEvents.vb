Option Strict Off
Option Explicit On
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Partial Friend Class frmMSelKeito
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Opens input for the selected system according to the chain flag. With 100 it dispatches to
	''' the equipment input routine for the system's kind, and with 300 it opens room selection for
	''' the air balance. Returns 0, or the negative code from the temp write, ACU_InpRoom or
	''' DCU_InpRoom.
	''' </summary>
	Private Function BelongingRoom() As Short
		
		Dim BelongingRoomFnc As Short
		Dim r As Short
		Dim ErrorCode As Short
		
		AppMain.GBLDebugTrace.ZZEnt("BelongingRoom")

		r = 0
		ErrorCode = 0
		
		If spdMSelKeitou_Sheet1.RowCount > 0 Then
			'UPGRADE_WARNING: オブジェクト spdMSelKeitou.GetSelection の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
			Dim sel As CellRange = spdMSelKeitou_Sheet1.GetSelection(0)
			' GetSelection(0) is the first selected block. Its row is zero-based, while nowrec and
			' iRecN count from 1.
			nowrec = sel.Row + 1 'Row 開始１
			
			BelongingRoomFnc = ReadKEITOU 
			
			GBL_KEITOU = SelKeitou(iRecN(nowrec))
			
			' The selected system is written to the temp work file before any input form opens. A
			' negative result returns that code at once, with no form opened and this form still
			' visible.
			BelongingRoomFnc = WriteKeitouTEMP
			
			If BelongingRoomFnc < 0 Then
				ErrorCode = BelongingRoomFnc
				GoTo FuncEnd
			End If
			
			If gblAce.GBL_CHAINFLAG = 100 Then
				' The form is hidden for every kind, including SDU, which opens its own selection
				' form.
				Me.Hide() 
				'UPGRADE_WARNING: オブジェクト GBL_KEITOU.Syukei の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
				Select Case gblAce.GBL_KEITOU.Syukei \ 10000
				' The ten-thousands digit of Syukei picks the equipment kind, e.g. 30005 \ 10000 =
				' 3. Each case adds that digit to the chain flag, so 100 becomes 101 to 105. The
				' SDU case leaves it at 100.
				Case 1 'FCU（空調機単体入力処理）
					gblAce.GBL_CHAINFLAG = gblAce.GBL_CHAINFLAG + 1
					ACUInpRoom.FCU_InpRoom() 
				Case 2 'AC（空調機単体処理）
					gblAce.GBL_CHAINFLAG = gblAce.GBL_CHAINFLAG + 2
					BelongingRoomFnc = ACUInpRoom.ACU_InpRoom() 
					'New実行時のエラーのチェック
					If BelongingRoomFnc < 0 Then
						ErrorCode = BelongingRoomFnc
						GoTo FuncEnd
					End If
				Case 3 'MAU（空調機単体入力処理）
					gblAce.GBL_CHAINFLAG = gblAce.GBL_CHAINFLAG + 3
                    'MununknownSubCode は廃止(2011.3.16)
                    If gblAce.GBL_KEITOU.Syukei Mod 10 <> 5 Then
                        ' The last digit of Syukei picks the routine: 5 goes to ACPM_InpRoom and
                        ' any other digit to ACP_InpRoom. For example, 30005 Mod 10 = 5.
                        ACPInpRoom.ACP_InpRoom()
                    Else
                        ACPInpRoom.ACPM_InpRoom()
                    End If
				Case 4 'PAC（空調機単体入力処理）
					gblAce.GBL_CHAINFLAG = gblAce.GBL_CHAINFLAG + 4
					BelongingRoomFnc = ACUInpRoom.ACU_InpRoom() 
					'New実行時のエラーのチェック
					If BelongingRoomFnc < 0 Then
						ErrorCode = BelongingRoomFnc
						GoTo FuncEnd
					End If
				Case 5 'DC（空調機単体入力処理）
					gblAce.GBL_CHAINFLAG = gblAce.GBL_CHAINFLAG + 5
					BelongingRoomFnc = ACUInpRoom.DCU_InpRoom() 
					'New実行時のエラーのチェック
					If BelongingRoomFnc < 0 Then
						ErrorCode = BelongingRoomFnc
						GoTo FuncEnd
					End If
				Case 6 'SDU（空調機単体入力処理）
                    With frmMSelKeitoSDU
                        .FormLoad()
                        .Show()
                        .Activate_Renamed()
                    End With
				End Select
            ElseIf gblAce.GBL_CHAINFLAG = 300 Then
                If gblAce.GBL_CHAINFLAG = 300 Then
                    '空調機器系統の所属室設定
                    '所属室＊がある場合には所属室選択を行う
                    If gblAce.GBL_KEITOU.RoomNum = 0 Then '新規
                        '所属室がありません。
                        Dim s As String
                        ' A system with no rooms only gets a warning. The form stays visible and 0
                        ' is returned.
                        s = "選択された系統" & vbCr
                        'メッセージの文字列連結で、VBのバグを踏む可能性があるので
                        '文字列連結の後に NullString + "」" をいれる。
                        s = s & "「" & gblAce.GBL_KEITOU.Kigou & " " & gblAce.GBL_KEITOU.Meisyou + ""
                        s = s & "」" & vbCr & "に所属する室が存在しませんので" & vbCr & "エアバランスの入力はできません。"
                        MsgBox(s, MsgBoxStyle.Exclamation, "エアバランス")
                    Else
                        Me.Hide() 
                        ' FormLoad prepares the room form before Show. Activate_Renamed is then
                        ' called explicitly to fill it.
                        frmASelRoom.FormLoad() 
                        frmASelRoom.Hide() 
                        frmASelRoom.Show() 
                        frmASelRoom.Activate_Renamed() 
                    End If
                End If
            End If
		Else
			MsgBox("系統がありませんので、所属室設定はできません。", MsgBoxStyle.Exclamation, "所属室設定") 
		End If
		If r < 0 Then
			ErrorCode = r
		End If
		
FuncEnd: 
		
		BelongingRoom = ErrorCode
		
		AppMain.GBLDebugTrace.ZZExit("BelongingRoom " & ErrorCode)
	End Function
	
	''' <summary>
	''' Resets the room selection arrays, rereads the tables, redraws the grid and shows it. Returns
	''' False only when Cg is 150, 350 or 300 and there are no systems to list. A runtime error is
	''' traced and the result stays True.
	''' </summary>
	Public Function Activate_Renamed() As Boolean
		
		On Error GoTo ErrorHandler
		
		Dim r As Short
		Dim s As Short
		
		AppMain.GBLDebugTrace.ZZStart("frmMSelKeito:Init")

		'UPGRADE_WARNING: オブジェクト Activate() の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
		Activate_Renamed = True
		
		'ＧＢＬ＿ｓｅｌｒｏｏｍ（）配列のクリア
		For s = 1 To GBL_SelRoomNum
			' Element 0 is the blank template copied over entries 1 to GBL_SelRoomNum, so it must
			' itself stay empty.
			GBL_SELROOM(s) = GBL_SELROOM(0)
		Next s 
		GBL_SelRoomNum = 0
		
		'ｐｖｔ＿ｓｅｌｒｏｏｍ（）配列のクリア
		With PVT_SELROOM(0)
			'UPGRADE_WARNING: オブジェクト .ACFlag の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
			.ACFlag = 0
			'UPGRADE_WARNING: オブジェクト .ACFlagM の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
			.ACFlagM = 0
			'UPGRADE_WARNING: オブジェクト .DiscrimNo の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
			.DiscrimNo = 0
			'UPGRADE_WARNING: オブジェクト .DiscrimNoM の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
			.DiscrimNoM = 0
			'UPGRADE_WARNING: オブジェクト .OA の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
			.OA = 0
			'UPGRADE_WARNING: オブジェクト .RecNo の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
			.RecNo = 0
			'UPGRADE_WARNING: オブジェクト .ROOM の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
			.ROOM = ""
			'UPGRADE_WARNING: オブジェクト .ROOMA の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
			.ROOMA = 0
			'UPGRADE_WARNING: オブジェクト .ROOMM の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
			.ROOMM = ""
			'UPGRADE_WARNING: オブジェクト .ROOMS の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
			.ROOMS = CStr(0)
			'UPGRADE_WARNING: オブジェクト .SelFlag の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
			.SelFlag = 0
			'UPGRADE_WARNING: オブジェクト .SelFlagM の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
			.SelFlagM = 0
		End With
		
		' Clears the fixed range 1 to 1000 whatever PVT_SelRoomNum is, copying the element 0 just
		' reset. The array must reach index 1000.
		For s = 1 To 1000
			PVT_SELROOM(s) = PVT_SELROOM(0)
		Next s 
		'UPGRADE_WARNING: オブジェクト PVT_SelRoomNum の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
		PVT_SelRoomNum = 0
		
		'第１段階
		'ＤＢＣ・ＳＤＢＣの機器記号を押さえる。
		r = ReadKikimeiTable 
		'第２段階
		'系統データ(KEITOU.ACE)のサーチ
		r = ReadKEITOU()
		
		'画面の描画
		PutSpdKeitou()
		
		r = ReadKeitouTEMP() 
		'選択行に該当するレコードをKeituTEMPに書き出しておく。
		If gblAce.GBL_CHAINFLAG = 100 Or gblAce.GBL_CHAINFLAG = 300 Then
			' Only the 100 and 300 flags load the selected-row record. Print flags skip it.
			GetSelKEITOU()
		End If
		
		SetButtonEnabled(True)

		' Set before the empty-grid checks, so it is 1 even when False is returned.
		FrmActivateFlag = 1
		
		'カレントレコードがある場合にはデータを表示
		If Cg = 150 Or Cg = 350 Then
			If spdMSelKeitou_Sheet1.RowCount = 0 Then
				MsgBox("印刷対象の系統がありません。" & vbCr & "中断します。", MsgBoxStyle.Exclamation, Me.Text)
				Activate_Renamed = False
				GoTo FuncEnd
			End If
		End If
		
		If Cg = 300 Then
			If spdMSelKeitou_Sheet1.RowCount = 0 Then
				MsgBox("空調機器系統が無いのでエアバランスの設定ができません。" & vbCr & "中断します。", MsgBoxStyle.Exclamation, Me.Text)
				Activate_Renamed = False
				GoTo FuncEnd
			End If
		End If
		
		' < Form Size 設定 >
		Resize_Renamed()
		' Lets the resize take effect before the grid is made visible.
		System.Windows.Forms.Application.DoEvents()
		
		' The grid was hidden in FormLoad and is shown only once its data and size are in place.
		spdMSelKeitou.Visible = True
		spdMSelKeitou.Focus()
		
FuncEnd: 
		Exit Function
ErrorHandler: 
		AppMain.GBLDebugTrace.TraceBack()
	End Function
	
	''' <summary>
	''' Sets a_LastCond to 1 when another row already uses KEITOUKIGOU, and to 0 otherwise. The row
	''' whose record number equals KNO is skipped, so a record being edited may keep its own symbol.
	''' Cell text is right-trimmed but KEITOUKIGOU is not, so callers pass it without trailing
	''' spaces. An empty grid gives 0.
	''' </summary>
	Public Sub CheckDupKEITOU(ByRef KEITOUKIGOU As String, ByRef KNO As Short, ByRef a_LastCond As Short)
		
		Dim i As Short
		
		a_LastCond = 0
		
		AppMain.GBLDebugTrace.ZZEnt("CheckDupKEITOU")
		
		For i = 1 To spdMSelKeitou_Sheet1.RowCount
			If iRecN(i) <> KNO Then
				' iRecN counts rows from 1 but the sheet is zero-based, hence i - 1.
				If RTrim(spdMSelKeitou_Sheet1.Cells(i - 1, 0).Text) = KEITOUKIGOU Then
					a_LastCond = 1
					GoTo EndFunc
				End If
			End If
		Next 
		
EndFunc: 
		
		AppMain.GBLDebugTrace.ZZExit("CheckDupKEITOU " & a_LastCond)
	End Sub
	
	''' <summary>
	''' Prepares the form for the chain flag set by the caller: 100 for system entry, 150 to 164 for
	''' print reports, 300 for air balance entry and 350 for air balance printing. Titles, button
	''' panels and menus all follow from it. The grid stays hidden until Activate_Renamed.
	''' </summary>
	Public Sub FormLoad()
		
		Dim CaptionText As String
		Dim i As Short
		
		On Error GoTo ErrorHandler
		
		AppMain.GBLDebugTrace.ZZStart("frmMSelKeito:Form_Load")

		mInitCtrlArray()
		
		'UPGRADE_TODO: オブジェクト ROOMDATA.Initialize に対するヒープ解放ステートメント を発生します。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
		ROOMDATA.Initialize()
        'UPGRADE_TODO: オブジェクト ROOMZONE.Initialize に対するヒープ解放ステートメント を発生します。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
        ROOMZONE.Initialize()

        For i = 0 To 5
            'UPGRADE_TODO: オブジェクト ACPDATA().Initialize に対するヒープ解放ステートメント を発生します。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
            ACPDATA(i).Initialize()
        Next i
		For i = 0 To 5
			'UPGRADE_TODO: オブジェクト ACPMDATA().Initialize に対するヒープ解放ステートメント を発生します。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
			ACPMDATA(i).Initialize()
		Next i
		For i = 0 To 5
			'UPGRADE_TODO: オブジェクト FCUDATA().Initialize に対するヒープ解放ステートメント を発生します。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
			FCUDATA(i).Initialize()
		Next i
		
        AppUtilForDotNet.setSPDDefaultCursor(spdMSelKeitou)
		spdMSelKeitou.RowSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Never
		
		FrmActivateFlag = 0
		'系統選択ボタン値クリア
		PVT_Sentei = 0

		'所属室選択画面のボタンを表示
		cmdCLOSE.Visible = False
		spdMSelKeitou.Visible = False
		cmdMultiSelRoom.Enabled = False
		cmdMultiSelRoom.Visible = False
		PopupMPrnKeito_Select1.Visible = False
		PopupMPrnKeito_Select2.Visible = False
		
		'第１段階
		'「頭出し」
		ISYU = GBL_CHAINFLAG Mod 10
		' Splits the chain flag into its last digit and its tens. For example, 163 gives ISYU 3
		' and Cg 160, which the next block turns into ISYU 13 and Cg 150. 158 gives ISYU 8 and Cg
		' 150, and 100 gives ISYU 0 and Cg 100.
		Cg = Int(GBL_CHAINFLAG / 10) * 10
		'UPGRADE_WARNING: オブジェクト Cg の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
		If Cg >= 160 And Cg < 170 Then
			' Flags 160 to 169 are handled as part of the 150 group. Adding 10 to ISYU keeps 160
			' to 164 apart from 150 to 154.
			ISYU = ISYU + 10
			Cg = 150
		End If
		'UPGRADE_WARNING: オブジェクト Cg の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
		If Cg <> 150 Then
			' Only the 150 group keeps a nonzero ISYU. The 300 and 350 flags then override it with
			' 30 below.
			ISYU = 0
		End If
		If gblAce.GBL_CHAINFLAG = 300 Or gblAce.GBL_CHAINFLAG = 350 Then
			'UPGRADE_WARNING: オブジェクト ISYU の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
			ISYU = 30
		End If
		
		'UPGRADE_WARNING: オブジェクト GBL_CHAINFLAG の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
		If gblAce.GBL_CHAINFLAG = 100 Then
			'画面項目の設定
			CaptionText = "空調機器の算定  《系統の選択と設定》"
			'UPGRADE_WARNING: オブジェクト Cg の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
		ElseIf Cg = 150 Then 
			'Const[Insert] 8/11
			If gblAce.GBL_OldStyle Then
				'UPGRADE_WARNING: オブジェクト GBL_CHAINFLAG の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
				Select Case gblAce.GBL_CHAINFLAG
					Case 151 '"ファンコイルユニット 一覧表（様式22）"
						'UPGRADE_WARNING: オブジェクト CaptionText の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
						CaptionText = "ファンコイルユニット 一覧表（様式22）"
					Case 152 '"ユニット形空気調和機 各室風量表（様式9）"
						'UPGRADE_WARNING: オブジェクト CaptionText の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
						CaptionText = "ユニット形空気調和機 各室風量表（様式9）"
					Case 153 '"ユニット形空気調和機 一覧表（様式21）"
						'UPGRADE_WARNING: オブジェクト CaptionText の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
						CaptionText = "ユニット形空気調和機 一覧表（様式21）"
					Case 154 '"ユニット形空気調和機 空気線図表（様式12）"
						'UPGRADE_WARNING: オブジェクト CaptionText の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
						CaptionText = "ユニット形空気調和機 空気線図表（様式12）"
					Case 155 '"ユニット形空気調和機 機器ごと（様式20）"
						'UPGRADE_WARNING: オブジェクト CaptionText の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
						CaptionText = "ユニット形空気調和機 機器ごと（様式20）"
					Case 156 '"パッケージ形空気調和機 各室風量表（様式9）"
						'UPGRADE_WARNING: オブジェクト CaptionText の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
						CaptionText = "パッケージ形空気調和機 各室風量表（様式9）"
					Case 157 '"パッケージ形空気調和機 一覧表（様式26）"
						'UPGRADE_WARNING: オブジェクト CaptionText の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
						CaptionText = "パッケージ形空気調和機 一覧表（様式26）"
					Case 158 '"パッケージ形空気調和機 機器ごと（様式 23～25,27～31）"
						'UPGRADE_WARNING: オブジェクト CaptionText の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
						CaptionText = "パッケージ形空気調和機 機器ごと（様式 23～25,27～31）"
					Case 159 '"パッケージ形空気調和機 熱負荷集計表"
						'UPGRADE_WARNING: オブジェクト CaptionText の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
						CaptionText = "パッケージ形空気調和機 熱負荷集計表"
					Case 160 '"ダブルコイル空調システム 各室風量表"
						'UPGRADE_WARNING: オブジェクト CaptionText の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
						CaptionText = "ダブルコイル空調システム 各室風量表"
					Case 161 '"ダブルコイル空調システム 空気線図"
						'UPGRADE_WARNING: オブジェクト CaptionText の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
						CaptionText = "ダブルコイル空調システム 空気線図"
					Case 162 '"ダブルコイル空調システム 機器ごと"
						'UPGRADE_WARNING: オブジェクト CaptionText の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
						CaptionText = "ダブルコイル空調システム 機器ごと"
					Case 163 '"デシカント空調器 空気線図"
						'UPGRADE_WARNING: オブジェクト CaptionText の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
						CaptionText = "デシカント空調器 空気線図"
					Case 164 '"デシカント空調器 機器ごと"
						'UPGRADE_WARNING: オブジェクト CaptionText の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
						CaptionText = "デシカント空調器 機器ごと"
				End Select
			Else
				'End Const[Insert] 8/11
				'UPGRADE_WARNING: オブジェクト GBL_CHAINFLAG の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
				Select Case gblAce.GBL_CHAINFLAG
					Case 151 '"ファンコイルユニット 一覧表（様式 機-026）"
						'UPGRADE_WARNING: オブジェクト CaptionText の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
						CaptionText = "ファンコイルユニット 一覧表（様式 機-026）"
					Case 152 '"ユニット形空気調和機 各室風量表（様式 機-022-1・機-025-1）"
						'UPGRADE_WARNING: オブジェクト CaptionText の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
						CaptionText = "ユニット形空気調和機 各室風量表（様式 機-022-1・機-025-1）"
					Case 153 '"ユニット形空気調和機 一覧表"
						'UPGRADE_WARNING: オブジェクト CaptionText の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
						CaptionText = "ユニット形空気調和機 一覧表"
					Case 154 '"ユニット形空気調和機 空気線図表（様式 機-022-2～機-022-3・機-025-2）"
						'UPGRADE_WARNING: オブジェクト CaptionText の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
						CaptionText = "ユニット形空気調和機 空気線図表（様式 機-022-2～機-022-3・機-025-2）"
					Case 155 '"ユニット形空気調和機 機器ごと（様式 機-022-4）"
						'UPGRADE_WARNING: オブジェクト CaptionText の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
						CaptionText = "ユニット形空気調和機 機器ごと（様式 機-022-4）"
					Case 156 '"パッケージ形空気調和機 各室風量表（様式 機-022-1）"
						'UPGRADE_WARNING: オブジェクト CaptionText の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
						CaptionText = "パッケージ形空気調和機 各室風量表（様式 機-022-1）"
					Case 157 '"パッケージ形空気調和機 一覧表"
						'UPGRADE_WARNING: オブジェクト CaptionText の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
						CaptionText = "パッケージ形空気調和機 一覧表"
					Case 158 '"パッケージ形空気調和機 機器ごと（様式 機-028～機-029）"
						'UPGRADE_WARNING: オブジェクト CaptionText の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
						CaptionText = "パッケージ形空気調和機 機器ごと（様式 機-028～機-029）"
					Case 159 '"パッケージ形空気調和機 熱負荷集計表（様式 機-027）"
						'UPGRADE_WARNING: オブジェクト CaptionText の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
						CaptionText = "パッケージ形空気調和機 熱負荷集計表（様式 機-027）"
					Case 160 '"ダブルコイル空調システム 各室風量表（様式 機-023-1）"
						'UPGRADE_WARNING: オブジェクト CaptionText の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
						CaptionText = "ダブルコイル空調システム 各室風量表（様式 機-023-1）"
					Case 161 '"ダブルコイル空調システム 空気線図（様式 機-023-2）"
						'UPGRADE_WARNING: オブジェクト CaptionText の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
						CaptionText = "ダブルコイル空調システム 空気線図（様式 機-023-2）"
					Case 162 '"ダブルコイル空調システム 機器ごと（様式 機-023-3）"
						'UPGRADE_WARNING: オブジェクト CaptionText の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
						CaptionText = "ダブルコイル空調システム 機器ごと（様式 機-023-3）"
					Case 163 '"デシカント空調器 空気線図（様式 機-024-1）"
						'UPGRADE_WARNING: オブジェクト CaptionText の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
						CaptionText = "デシカント空調器 空気線図（様式 機-024-1）"
					Case 164 '"デシカント空調器 機器ごと（様式 機-024-2）"
						'UPGRADE_WARNING: オブジェクト CaptionText の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
						CaptionText = "デシカント空調器 機器ごと（様式 機-024-2）"
				End Select
			End If 'Const[Insert] 8/11
			'UPGRADE_WARNING: オブジェクト CaptionText の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
			CaptionText = CaptionText & "の印刷  《系統の選択》"
			'UPGRADE_WARNING: オブジェクト GBL_CHAINFLAG の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
		ElseIf gblAce.GBL_CHAINFLAG = 300 Then 
			CaptionText = "エアバランスの設定  《系統の選択》"
			'UPGRADE_WARNING: オブジェクト GBL_CHAINFLAG の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
		ElseIf gblAce.GBL_CHAINFLAG = 350 Then 
			CaptionText = "エアバランスの印刷  《系統の選択》"
		End If
		'ウィンドウのキャプションにコピー
		Me.Text = CaptionText
		
		'ＳＰＤ描画の値全てを初期化する。
		Call Init_spdMSelKeitou()
		
		' Buttons start disabled. Only the 150 group enables them here; the others wait for
		' Activate_Renamed.
		SetButtonEnabled(False)
		
		'空調機器系統所属室設定の場合ボタンの表示を変える
        If GBL_CHAINFLAG = 100 Then
            pnlButton(0).Visible = True
            pnlButton(1).Visible = False
            cmdGoPrint.Visible = False

            cmdNEW.Visible = True
            cmdModify.Visible = True
            cmdDELETE.Visible = True
            cmdSYOZOKU.Visible = True
            cmdCLOSE.Text = "閉じる"
        Else
            If Cg = 150 Then 'Change 8/11
                pnlButton(0).Visible = False
                pnlButton(1).Visible = True
                pnlButton(1).Top = pnlButton(0).Top
                cmdGoPrint.Visible = True

                cmdPrnSel.Top = cmdNEW.Top
                cmdCLOSE.Text = "ｷｬﾝｾﾙ"

                spdMSelKeitou_Sheet1.AddSelection(spdMSelKeitou_Sheet1.ActiveRowIndex, 0, 1, spdMSelKeitou_Sheet1.ColumnCount)
                SetButtonEnabled(True)
                ' Only flag 158 gets the room-level print options. On every load, all room flags 1
                ' to 1200 are set to 1 and both 1 to 150 lists are set to 0.
                If GBL_CHAINFLAG = 158 Then
                    cmdMultiSelRoom.Enabled = True
                    cmdMultiSelRoom.Visible = True
                    '印刷
                    PopupMPrnKeito_Select1.Visible = True
                    PopupMPrnKeito_Select2.Visible = True
                    cmdMakerInfo.Visible = True
                    PopupMPrnKeito_Select3.Visible = True

                    '新5.0対応
                    cmdACPMKigou.Visible = True
                    cmdACPMKigou.Enabled = Not gblAce.GBL_OldStyle

                    '系統印刷室選択
                    'UPGRADE_WARNING: オブジェクト i の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
                    For i = 1 To 1200
                        'UPGRADE_WARNING: オブジェクト SelFlag_PrnRoom(i) の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
                        SelFlag_PrnRoom(i) = 1
                    Next i
                    '機器ごと印刷室選択
                    'UPGRADE_WARNING: オブジェクト i の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
                    For i = 1 To 150
                        'UPGRADE_WARNING: オブジェクト NoPrnOutRoom_DiscrimNo(i) の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
                        NoPrnOutRoom_DiscrimNo(i) = 0
                    Next i
                    'UPGRADE_WARNING: オブジェクト i の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
                    For i = 1 To 150
                        'UPGRADE_WARNING: オブジェクト NoPrnGUnitRoom_DiscrimNo(i) の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
                        NoPrnGUnitRoom_DiscrimNo(i) = 0
                    Next i
                End If
            ElseIf gblAce.GBL_CHAINFLAG = 300 Then
                pnlButton(0).Visible = True
                pnlButton(1).Visible = False
                cmdGoPrint.Visible = False

                cmdNEW.Visible = False
                cmdModify.Visible = False
                cmdDELETE.Visible = False
                cmdSYOZOKU.Visible = True
                cmdCLOSE.Text = "閉じる"
            ElseIf gblAce.GBL_CHAINFLAG = 350 Then
                pnlButton(0).Visible = False
                pnlButton(1).Visible = True
                cmdGoPrint.Visible = True
                pnlButton(1).Top = pnlButton(0).Top

                cmdPrnSel.Top = cmdNEW.Top
                cmdCLOSE.Text = "ｷｬﾝｾﾙ"

                ' Unlike the 150 group, which uses the active row, flag 350 always selects the
                ' first row.
                spdMSelKeitou_Sheet1.AddSelection(0, 0, 1, spdMSelKeitou_Sheet1.ColumnCount)
            End If
        End If

        'ディフォルトカーソルの設定
        AppUtilForDotNet.setSPDDefaultCursor(spdMSelKeitou)
        AppUtilForDotNet.spdInitFor5_0J(Me, Me.Name)
        frmACE.Enabled_NO_OVERWRITE()
        Exit Sub
ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
    End Sub
    ''' <summary>
    ''' Fills the MDI client area but lays out the grid for at least 594 by 357 units times the DPI
    ''' factors. At a factor of 1.5 that is 891 by 536. The grid height leaves room for the bottom
    ''' panel, a 3-unit gap and the status bar.
    ''' </summary>
    Public Sub Resize_Renamed()
        If IsInitializing Then Exit Sub
        'ウィンドウの状態が標準、最大のときのみサイズの設定をする
        If WindowState <> FormWindowState.Minimized Then
            Me.SetBounds(0, 0, frmACE.GetMdiClient().ClientRectangle.Width, frmACE.GetMdiClient().ClientRectangle.Height)
            Dim w As Integer
            Dim h As Integer
            w = Me.ClientRectangle.Width
            If w < 594 * DPIUtil.GBL_DPIFactorX Then
                w = 594 * DPIUtil.GBL_DPIFactorX
            End If
            Dim width1 As Integer
            width1 = w - spdMSelKeitou.Left
            h = Me.ClientRectangle.Height
            If h < 357 * DPIUtil.GBL_DPIFactorY Then
                h = 357 * DPIUtil.GBL_DPIFactorY
            End If
            h = h - pnlUnderR.Height - 3 * DPIUtil.GBL_DPIFactorY
            '外枠の大きさに応じてＳＰＤレイアウト入力のサイズを調整する
            Dim height1 As Integer
            height1 = h - spdMSelKeitou.Top - StatusBar1.Height
            Call Resize_spdMSelKeitou((spdMSelKeitou.Left), _
                                      (spdMSelKeitou.Top), _
                                      width1, _
                                      height1)
        End If
        ' This line sits outside the minimized check, so the close button is made visible on every
        ' call.
        cmdCLOSE.Visible = True
    End Sub

    ''' <summary>
    ''' Drops the last digit of the chain flag, so 102 goes back to 100 and 153 to 150, removing
    ''' what BelongingRoom added. Print flags return to frmMSelPrint. All other flags end the child
    ''' form and focus the matching main menu button.
    ''' </summary>
    Private Sub frmMSelKeito_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        '//このルーチンは隣り合わせになってはいけない

        AppMain.GBLDebugTrace.ZZStart("frmMSelKeito:Form_Unload")
        'UPGRADE_WARNING: オブジェクト GBL_CHAINFLAG の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
        gblAce.GBL_CHAINFLAG = Int(gblAce.GBL_CHAINFLAG / 10) * 10
        'UPGRADE_WARNING: オブジェクト Cg の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
        If Cg = 150 Then
            ' Cg still holds the value FormLoad derived, so flags 160 to 164 also return to the
            ' print selection form.
            frmMSelPrint.Show() 
            'MDIChildを再表示するので初期化
            frmMSelPrint.Resize_Renamed()
            frmMSelPrint.Picture1.Visible = True
        Else
            Me.Hide() 
            'MainMenu に戻る
            frmACE.EndChildForm()
        End If
        '初期設定（2002.5.16）
        'UPGRADE_WARNING: オブジェクト Cg の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
        If Cg = 100 Then
            frmACE.cmdAC.Focus()
        End If
        '空調機器系統所属室設定
        'UPGRADE_WARNING: オブジェクト Cg の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
        If Cg = 300 Then
            frmACE.cmdAirBalance.Focus()
        End If
        'UPGRADE_WARNING: オブジェクト Cg の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
        If Cg = 350 Then
            frmACE.cmdABalaPrn.Focus()
        End If

        'UPGRADE_WARNING: オブジェクト GBL_frmMUchiwakeLoadFlg の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
        If gblAce.GBL_frmMUchiwakeLoadFlg Then
            frmMUchiwake.Close() 
            gblAce.GBL_frmMUchiwakeLoadFlg = False
        End If

        'UPGRADE_WARNING: オブジェクト Cg の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
        If Cg = 150 Then
            ' Print flags keep overwriting disabled. Every other flag re-enables it.
            frmACE.Enabled_NO_OVERWRITE()
        Else
            frmACE.Enabled_OK_OVERWRITE()
        End If

    End Sub

    ''' <summary>
    ''' On a data row, a double-click continues to the room setting under flags 100 and 300. Under
    ''' any other flag it toggles the row's print flag.
    ''' </summary>
    Private Sub spdMSelKeitou_CellDoubleClick(ByVal EventSender As System.Object, ByVal eventArgs As FarPoint.Win.Spread.CellClickEventArgs) Handles spdMSelKeitou.CellDoubleClick

        Dim c_bl_rtn As Short

        On Error GoTo ErrorHandler

        AppMain.GBLDebugTrace.ZZStart("frmMSelKeito:spdMSelKeitou_DblClick")

        If eventArgs.ColumnHeader Then
            eventArgs.Cancel = True
            Exit Sub
        ElseIf eventArgs.Row < 0 Then
            '何もせず
        ElseIf gblAce.GBL_CHAINFLAG = 100 Or gblAce.GBL_CHAINFLAG = 300 Then
            '空調機器系統の設定時
            c_bl_rtn = BelongingRoom() '所属室設定の継続
        Else
            ' Row is zero-based and iRecN counts from 1, hence the + 1.
            If SelKeitou(iRecN(eventArgs.Row + 1)).PrintFG = 0 Then
                PrnSelectKEITOU() '選択作業
            Else '選択済み
                PrnCancelKEITOU() '解除作業
            End If
        End If

        Exit Sub
ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
        Exit Sub
    End Sub
    Private Sub spdMSelKeitou_KeyPress(ByVal EventSender As System.Object, ByVal EventArgs As System.Windows.Forms.KeyPressEventArgs) Handles spdMSelKeitou.KeyPress
        '空調機器系統定義（FCU,AC,MAC,PAC,DC）or(SDU)の場合
        '前段
        'UPGRADE_WARNING: オブジェクト spdMSelKeitou.GetSelection の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
        Dim sel As CellRange = spdMSelKeitou_Sheet1.GetSelection(0)
        ' Enter (code 13) acts only when Cg is 100 or 300. Flag 300 opens the room setting, and
        ' otherwise it behaves like the modify button.
        If Asc(EventArgs.KeyChar) = 13 And (Cg = 100 Or Cg = 300) Then
            'UPGRADE_WARNING: オブジェクト gblAce.GBL_CHAINFLAG の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
            If gblAce.GBL_CHAINFLAG = 300 Then
                Call BelongingRoom()
            Else
                Call cmdModify_Click(cmdModify, New System.EventArgs())
            End If
        End If
    End Sub
	
	''' <summary>
	''' Merges GBL_SELROOM into PVT_SELROOM. A room matches only when RecNo, ROOMM and ROOM all
	''' agree; a match is overwritten and anything else is appended. Entries appended earlier in the
	''' same call are searched too, so a duplicate within GBL_SELROOM updates rather than adds. With
	''' GBL_SelRoomNum 0, nothing changes.
	''' </summary>
	Private Sub SetPrnRoom()
		Dim r As Short
		Dim s As Short
		
		Dim Ff As Boolean
		
		For r = 1 To GBL_SelRoomNum
			Ff = True
			For s = 1 To PVT_SelRoomNum
				If GBL_SELROOM(r).RecNo = PVT_SELROOM(s).RecNo And GBL_SELROOM(r).ROOMM = PVT_SELROOM(s).ROOMM And GBL_SELROOM(r).ROOM = PVT_SELROOM(s).ROOM Then
					PVT_SELROOM(s) = GBL_SELROOM(r)
					Ff = False
					Exit For
				End If
			Next s
			If Ff Then
				' Each unmatched room adds one entry. The total must stay within the upper bound
				' of PVT_SELROOM.
				PVT_SelRoomNum = PVT_SelRoomNum + 1
				PVT_SELROOM(PVT_SelRoomNum) = GBL_SELROOM(r)
			End If
		Next r
	End Sub
	
    ''' <summary>
    ''' Handles right-clicks by choosing the grid's context menu for the current flag. Left clicks
    ''' and edit mode only clear the menu.
    ''' </summary>
    Private Sub spdMSelKeitou_CellClick(ByVal EventSender As System.Object, ByVal EventArgs As FarPoint.Win.Spread.CellClickEventArgs) Handles spdMSelKeitou.CellClick

        Dim RowNum As Integer '１ブロックの選択行数
        Dim SelNum As Integer '選択ブロック数
        Dim k As Integer
        Dim l As Integer

        On Error GoTo ErrorHandler

        AppMain.GBLDebugTrace.ZZStart("frmMSelKeito: spdMSelKeitou_CellClick ")

        ' The menu is cleared on every click, so one shows only where a branch below assigns it.
        ' Flag 300 never assigns one.
        spdMSelKeitou.ContextMenuStrip = Nothing

        If EventArgs.ColumnHeader Then
            EventArgs.Cancel = True
            'なお,他の処理は行わない
        ElseIf Not spdMSelKeitou.EditMode Then
            If EventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
                Dim sels() As CellRange = spdMSelKeitou_Sheet1.GetSelections()
                SelNum = spdMSelKeitou_Sheet1.SelectionCount
                PVT_SelectRowNum = 0
                For k = 1 To SelNum
                    RowNum = sels(k - 1).RowCount 'ブロック行数の取得
                    For l = 1 To RowNum
                        ' Stored rows count from 1: the sheet row plus l, with l starting at 1.
                        PVT_SelectRowNum = PVT_SelectRowNum + 1
                        PVT_SelectRow(PVT_SelectRowNum) = CInt(sels(k - 1).Row) + l
                    Next
                Next

                '追加選択された物があればそれ以外をクリア
                'UPGRADE_WARNING: オブジェクト sels(0).RowCount の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
                If sels(0).RowCount > 1 Then
                    'UPGRADE_WARNING: オブジェクト gblAce.GBL_CHAINFLAG の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
                    If gblAce.GBL_CHAINFLAG <> 100 And gblAce.GBL_CHAINFLAG <> 300 Then
                        ' A block of more than one row under a print flag offers both select and
                        ' cancel.
                        PopupMPrnKeito_Select0.Visible = True
                        PopupMPrnKeito_Select1.Visible = True
                        ToolStripSeparator2.Visible = False
                        PopupMPrnKeito_Select2.Visible = False
                        PopupMPrnKeito_Select0.Enabled = True
                        PopupMPrnKeito_Select1.Enabled = True
                        spdMSelKeitou.ContextMenuStrip = PopupMPrnKeito
                    End If
                Else
                    '既に選択された行なら解除しない。
                    'UPGRADE_WARNING: オブジェクト spdMSelKeitou_Sheet1.IsSelected() の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
                    If spdMSelKeitou_Sheet1.IsSelected(EventArgs.Row, spdMSelKeitou_Sheet1.ActiveColumnIndex) Then
                    Else
                        ' Right-clicking an unselected row replaces the selection with that whole
                        ' row. On a row already selected, the selection is kept.
                        spdMSelKeitou_Sheet1.ClearSelection()
                        spdMSelKeitou_Sheet1.SetActiveCell(EventArgs.Row, 0)
                        spdMSelKeitou_Sheet1.AddSelection(EventArgs.Row, 0, 1, spdMSelKeitou_Sheet1.ColumnCount)
                    End If
                    '空調機器系統の編集情報操作
                    'UPGRADE_WARNING: オブジェクト gblAce.GBL_CHAINFLAG の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
                    If gblAce.GBL_CHAINFLAG = 100 Then
                        spdMSelKeitou.ContextMenuStrip = PopupMSelKeito
                    ElseIf gblAce.GBL_CHAINFLAG = 300 Then
                        PopupMSelKeito_Edit0.Visible = False
                        PopupMSelKeito_Edit1.Visible = False
                        PopupMSelKeito_Edit2.Visible = False
                        PopupMSelKeito_Edit3.Visible = False
                        ToolStripSeparator1.Visible = False
                    Else
                        '空調機器系統の印刷情報操作
                        'UPGRADE_WARNING: オブジェクト SelKEITOU(SelKeituNo).PrintFG の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
                        If SelKeitou(iRecN(EventArgs.Row + 1)).PrintFG = 0 Then
                            ' Only the action that changes the row's current PrintFG is enabled.
                            PopupMPrnKeito_Select0.Visible = True
                            PopupMPrnKeito_Select1.Visible = True
                            ToolStripSeparator2.Visible = False
                            PopupMPrnKeito_Select2.Visible = False
                            PopupMPrnKeito_Select0.Enabled = True
                            PopupMPrnKeito_Select1.Enabled = False
                        Else
                            PopupMPrnKeito_Select0.Visible = True
                            PopupMPrnKeito_Select1.Visible = True
                            ToolStripSeparator2.Visible = False
                            PopupMPrnKeito_Select2.Visible = False
                            PopupMPrnKeito_Select0.Enabled = False
                            PopupMPrnKeito_Select1.Enabled = True
                        End If

                        'MUT半角カナ＝MAU・PACIIの項目追加
                        'UPGRADE_WARNING: オブジェクト gblAce.GBL_CHAINFLAG の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
                        If gblAce.GBL_CHAINFLAG = 158 Then
                            '詳細PopupMenuに空行を挿入
                            ToolStripSeparator2.Visible = True
                            PopupMPrnKeito_Select2.Visible = True
                        End If
                        spdMSelKeitou.ContextMenuStrip = PopupMPrnKeito  '追加（2004.03.02)
                    End If
                End If
            End If
        End If


        Exit Sub
ErrorHandler:
        AppMain.GBLDebugTrace.TraceBack()
        Exit Sub
    End Sub

	''' <summary>
	''' Collects from the .ROM work file the rooms whose ACN.DiscrimNo equals the current system's
	''' and whose Cond is 1 or 3. They go into GBL_SELROOM from index 1, and Num is set to their
	''' count. Returns 0, or -1 when the file cannot be opened. Any later runtime error is re-raised
	''' to the caller with a message naming the work files.
	''' </summary>
	Private Function ReadSelRoomData(ByRef selr() As SelRoomRec, ByRef Num As Short) As Short
		
		Dim COND1, COND2 As Boolean
		Dim Room1, Room2 As String
		Dim RecNum As Short
		Dim Room As RoomConditionRec
		Dim SelRoom As SelRoomRec
		Dim ROOMM, warnstr As String
		Dim i As Short
		Dim j As Short
		
		Dim r As Short
		Dim rno As Short
		Dim rno2 As Short
		Dim RecCount As Short
		Dim retstr As String
		Dim ErrorCode2 As Short
		
		
		ErrorCode2 = 0
		
		On Error GoTo ErrorHandler
		
		AppMain.GBLDebugTrace.ZZEnt("ReadSelRoomData")
		
		'UPGRADE_TODO: "Initialize" をオブジェクト Room に適用するには、'New' を呼び出す必要があります。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
		Room.Initialize()
		
		'ROMファイルのEOF
		rno = FileOpenMan(GBL_WorkingDirectory & ".ROM", "RAND_RW", typAcr.RoomConditionRecLength)
		
		If rno < 0 Then
			ErrorCode2 = -1
			GoTo FuncEnd2
		End If
		
		' Records are 251 bytes long, so a 2510-byte file holds 10. CShort rounds to the nearest
		' whole number, so the file length is expected to be a whole multiple of 251.
		RecCount = CShort(LOF(rno) / typAcr.RoomConditionRecLength)
		
		rno2 = 0
		For r = 1 To RecCount
			'データ初期化
			Room.ROOM.Kai = ""
			Room.ROOM.Kigou = ""
			Room.ROOM.Meisyou = ""
			' Record numbers start at 1.
			FileGet(rno, Room, r)
			
			SelRoom.DiscrimNo = 0
			SelRoom.DiscrimNoM = 0
			SelRoom.SelFlag = 0
			SelRoom.ACFlag = 0
			SelRoom.SelFlagM = 0
			SelRoom.ACFlagM = 0
			
			'系統名照合
			If Room.ACN.DiscrimNo = GBL_KEITOU.DiscrimNo Then
				'行数情報抽出
				If Room.Cond = 1 Or Room.Cond = 3 Then '一般室・倉庫のみ
					SelRoom.ROOMS = Room.ROOM.Kai
					SelRoom.ROOMM = Room.ROOM.Kigou
					SelRoom.ROOM = Room.ROOM.Meisyou
					SelRoom.ROOMA = Room.ROOM.MENSEKI
					' The record number doubles as the index into SelFlag_PrnRoom for the room's
					' print flag.
					SelRoom.RecNo = r
					'戻る
					'UPGRADE_WARNING: オブジェクト SelFlag_PrnRoom() の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
					SelRoom.SelFlag = SelFlag_PrnRoom(SelRoom.RecNo)
					SelRoom.ACFlag = 0 '戻る
					SelRoom.SelFlagM = 0
					SelRoom.ACFlagM = 0
					rno2 = rno2 + 1
					'選択された場所の数だけ選択室データを作る
					GBL_SELROOM(rno2) = SelRoom
					' DiscrimNo is set after the copy, so every entry carries the current system's
					' number.
					GBL_SELROOM(rno2).DiscrimNo = GBL_KEITOU.DiscrimNo
				End If
			End If
		Next r
		
		FileClose(rno)
		rno = 0
		'第２段階
		Num = rno2
		
		For j = 1 To Num
			
			retstr = GetMDispRoomData(0, j) ''記号
			GetRoom(j) ''室名
			
		Next j
		
FuncEnd2: 
		
		'UPGRADE_WARNING: オブジェクト Read_selroomdata の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
		ReadSelRoomData = ErrorCode2
		
		AppMain.GBLDebugTrace.ZZExit("ReadSelRoomData " & ErrorCode2)
		
		Exit Function
		
		
ErrorHandler: 
		' The -2 is never returned, because Err.Raise passes the error on to the caller.
		ErrorCode2 = -2
		Err.Description = FILOPEN.FileErrorMessage(Err.Number, "作業用ファイル ZON または ROM")
		Err.Raise(Err.Number, Err.Source, Err.Description)
		
	End Function
End Class
