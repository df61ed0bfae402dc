' Loads the rooms of the current system from the ROM work file into a 1-based array with running
' totals, sorts that array, and writes edited values back to the same ROM records. GETAirBalance
' must run first, because it stores each room's record position in RecNo. PUTAirBalance uses RecNo
' to find the record to overwrite, and skips entries whose RecNo is zero or less. KtoRoomSORT only
' reorders whole entries, so each RecNo stays with its room.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Module AceASub
	
	'空調・換気風量
	Function GETAirBalance(ByRef SELAIR() As typAcselair.SelAirRoomRec, ByRef Num As Integer, ByRef TALMEN As Double, ByRef TALYOU As Double, ByRef TALOA As Integer, ByRef TALSA As Integer, ByRef TALRA As Integer, ByRef TALSA2 As Integer, ByRef TALEA As Integer, ByRef TALBA As Integer) As Short


		Dim ROM As typAcr.RoomConditionRec
		Dim RDS As typAcselair.SelAirRoomRec


        Dim RCount, ROMEND, RecCnt As Short
        Dim ROMFileNum As Short
        Dim ret As Short


		On Error GoTo GETAirBalance_Err

		GBLDebugTrace.ZZEnt("GETAirBalance")

		ret = 0

		ROM.Initialize() '//2003/10/01


		ROMFileNum = FileOpenMan(GBL_WorkingDirectory & ".ROM", "RAND_RW", typAcr.RoomConditionRecLength)
		If ROMFileNum < 0 Then
			ret = -1
			GoTo GETAirBalance_QUIT
		End If


		ROMEND = LOF(ROMFileNum) / typAcr.RoomConditionRecLength
		RecCnt = 0
		TALMEN = 0
		TALYOU = 0
		TALOA = 0
		TALSA = 0
		TALRA = 0
		TALSA2 = 0
		TALEA = 0
		TALBA = 0
		For RCount = 1 To ROMEND


			ROM.ROOM.Kai = "" '//2001/09/28
			ROM.ROOM.Kigou = ""
			ROM.ROOM.Meisyou = ""

			FileGet(ROMFileNum, ROM, RCount)

			'//2001/02/22 PHASEⅡでは【空調】【換気】で共用のため
			If ROM.Cond <> -1 And ROM.VRM.DiscrimNo = GBL_KEITOU.DiscrimNo Then

				RecCnt = RecCnt + 1

				RDS.Condition = ROM.Cond
				RDS.DiscrimNo = ROM.VRM.DiscrimNo
				RDS.RoomS = ROM.ROOM.Kai
				RDS.RoomM = ROM.ROOM.Kigou
				RDS.RoomN = ROM.ROOM.Meisyou
				RDS.ROOMA = ROM.ROOM.MENSEKI
				RDS.RoomY = ROM.ROOM.Youseki
                RDS.VN = ROM.ACV(0).VNum
                RDS.OAn = ROM.ACN.OAn
                RDS.OA = ROM.ACN.OA
                RDS.SA = ROM.ACV(0).Qr
                RDS.SAID = ROM.VRM.SAKeitouID
				RDS.SAKei = ROM.VRM.SAKeisan
                RDS.SA2 = ROM.VRM.SAKettei
                RDS.EXID = ROM.VRM.EXKeitouID
				RDS.EAKei = ROM.VRM.EXKeisan
                RDS.EA = ROM.VRM.EXKettei

                RDS.Bala = ROM.VRM.Balance
				'Ra補正 0 OR +
                If RDS.SA > 0 Then
                    RDS.RA = RDS.SA + RDS.SA2 - RDS.EA - RDS.Bala
                    If RDS.RA < 0 Then
                        RDS.RA = 0
                    End If
                Else
                    RDS.RA = 0
                End If

				RDS.RecNo = RCount '//2001/11/14  ＤＢ内の室の登録№

                TALYOU = TALYOU + RDS.RoomY
                TALMEN = TALMEN + RDS.ROOMA
                TALOA = TALOA + RDS.OA
                TALSA = TALSA + RDS.SA
                TALRA = TALRA + RDS.RA
                TALSA2 = TALSA2 + RDS.SA2
                TALEA = TALEA + RDS.EA
                TALBA = TALBA + RDS.Bala
				SELAIR(RecCnt) = RDS

			End If

		Next RCount
		Num = RecCnt

GETAirBalance_QUIT:

		' A failed open gives a negative number, and an error before the open leaves 0, so only an
		' opened file is closed.
		If ROMFileNum > 0 Then
			FileClose(ROMFileNum)
		End If

		GETAirBalance = ret

		GBLDebugTrace.ZZExit("GETAirBalance " & CStr(ret))

		Exit Function

GETAirBalance_Err:

		ret = -2
		Err.Description = FileErrorMessage(Err.Number, "作業用ファイル ROM")

		If ROMFileNum > 0 Then
			FileClose(ROMFileNum)
		End If

		Err.Raise(Err.Number, Err.Source, Err.Description)

	End Function
	
	
	'空調・換気風量のソートファイル作成
	Sub KtoRoomSORT(ByRef SELAIR() As typAcselair.SelAirRoomRec, ByRef Num As Integer)
		
		Dim SortKey(1200) As String
		Dim RDS As typAcselair.SelAirRoomRec
		Dim SName As String
		Dim Cnt1, gap, Cnt2, Errno, Cnt3 As Short
		
		
		'ソートキーの作成
		For Cnt1 = 1 To Num
			
			SName = SelRoomSub.GetRoomSORTKey(SELAIR(Cnt1).RoomS)
			SortKey(Cnt1) = SName & SELAIR(Cnt1).RoomM
			'現在中央設備 --> 室も中央設備系統扱い
            If SELAIR(Cnt1).Condition = 2 Then
                SortKey(Cnt1) = SortKey(Cnt1) & " 0"
            Else
                SortKey(Cnt1) = SortKey(Cnt1) & " 1"
            End If
			
		Next Cnt1
		
		
		'ソートキーを元にした順番作成
		gap = Num
		Do
			
			If gap <= 1 Then
				gap = 1
			Else
				gap = Int(gap / 1.3)
				If gap = 9 Or gap = 10 Then
					gap = 11
				End If
			End If
			
			
			Errno = 0
			For Cnt1 = 1 To Num - gap
				Cnt2 = Cnt1 + gap
				
				If SortKey(Cnt1) > SortKey(Cnt2) Then
					
					RDS = SELAIR(Cnt1)
					SELAIR(Cnt1) = SELAIR(Cnt2)
					SELAIR(Cnt2) = RDS
					
					Call CSwap(SortKey(Cnt1), SortKey(Cnt2))
					
					Errno = 1 '//２つだけ入れ換えたものを変化したものにする
					
				End If
				
			Next Cnt1
			
		Loop While Errno = 1 Or gap > 1
		
	End Sub
	
	
	'空調・換気風量のファイル更新
	Function PUTAirBalance(ByRef SELAIR() As typAcselair.SelAirRoomRec, ByRef Num As Integer) As Short


        Dim ROM As typAcr.RoomConditionRec
        Dim ZONER As typAcz.RoomZoneRec
        Dim Cnt As Short
        Dim ret As Short
        Dim Recno, cnt2 As Short
        Dim ROMFileNum, ZONEFileNum As Short

        Dim bRet As Boolean

		On Error GoTo PUTAirBalance_Err
		GBLDebugTrace.ZZEnt("PUTAirBalance")

		ret = 0

		ROM.Initialize() '//2003/10/01
		ZONER.Initialize() '//2003/10/01


		ROMFileNum = FileOpenMan(GBL_WorkingDirectory & ".ROM", "RAND_RW", typAcr.RoomConditionRecLength)
		If ROMFileNum < 0 Then
			ret = -1
			GoTo PUTAirBalance_QUIT
		End If


		ZONEFileNum = FileOpenMan(GBL_WorkingDirectory & ".ZON", "RAND_RW", typAcz.RoomZoneRecLength)
		If ZONEFileNum < 0 Then
			ret = -1
			GoTo PUTAirBalance_QUIT
		End If

		For Cnt = 1 To Num


			If SELAIR(Cnt).RecNo > 0 Then

				FileGet(ROMFileNum, ROM, SELAIR(Cnt).RecNo)

				ROM.VRM.DiscrimNo = SELAIR(Cnt).DiscrimNo

				' This comparison must run before OA is overwritten below. When OA changes, the
				' linked zone record (if any) has its five SenteiFlag entries and SenteiFlagGU
				' cleared, and ResetMResultFlag is called.
				If ROM.ACN.OA <> SELAIR(Cnt).OA Then
					If ROM.ZoneRecNo > 0 Then
						FileGet(ZONEFileNum, ZONER, ROM.ZoneRecNo)

						For cnt2 = 0 To 4
							ZONER.SenteiFlag(cnt2) = 0
						Next cnt2
						ZONER.SenteiFlagGU = 0

						FilePut(ZONEFileNum, ZONER, ROM.ZoneRecNo)
					End If

					ResetMResultFlag(ROM, False)

				End If

                ' RA is not written back; GETAirBalance recomputes it from these values.
                ROM.ACN.OA = SELAIR(Cnt).OA
                ROM.ACV(0).Qr = SELAIR(Cnt).SA
                ROM.VRM.SAKettei = SELAIR(Cnt).SA2
                ROM.VRM.EXKettei = SELAIR(Cnt).EA

                ROM.VRM.Balance = SELAIR(Cnt).Bala
                ROM.setDataForFilePut() '//2005.07.18 汎用データをRECにSET
                FilePut(ROMFileNum, ROM, SELAIR(Cnt).RecNo)

            End If

        Next Cnt


PUTAirBalance_QUIT:

        If ROMFileNum > 0 Then
            FileClose(ROMFileNum)
        End If

        If ZONEFileNum > 0 Then
            FileClose(ZONEFileNum)
        End If

        PUTAirBalance = ret

        GBLDebugTrace.ZZExit("PUTAirBalance " & CStr(ret))

		Exit Function

PUTAirBalance_Err:

		ret = -2

		Err.Description = FileErrorMessage(Err.Number, "作業用ファイル ROM")

		If ROMFileNum > 0 Then
			FileClose(ROMFileNum)
		End If

		If ZONEFileNum > 0 Then
			FileClose(ZONEFileNum)
		End If

		Err.Raise(Err.Number, Err.Source, Err.Description)

	End Function
End Module
