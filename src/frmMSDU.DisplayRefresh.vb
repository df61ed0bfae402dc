' Refreshes and lays out this form's display and writes room results back to a file. DispRefresh
' reads a bit mask and, in a fixed order, calls DispBasicCond, DispTab1, the spdSoufuu table
' sizing, EDTACU1 and Draw空気線図, then copies EntalBuf into EntalBuf1. The form strips its caption
' bar when its window is created, and redoes its layout on resize once initialization has
' finished. gSetArg copies the caller's arrays into form fields, Santei runs ResetACU and two
' water calculations, and WriteHEYA merges each room's in-memory ACN and ACV values into that
' room's record in the work-directory file.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Friend Class frmMSDU
	Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナで生成されたコード "

	Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
		' Message 1 is WM_CREATE, so the style change happens once, as the window handle is built.
		If m.Msg = &H1 Then
			' Index -16 is GWL_STYLE. Clearing the &HC00000 bits (WS_CAPTION) removes the title
			' bar and border before the base handler runs.
			Dim style As UInteger = CUInt(GetWindowLongW(Me.Handle, -16))
			SetWindowLongW(Me.Handle, -16, CInt(style And (Not &HC00000UL)))
		End If
		MyBase.WndProc(m)
	End Sub
	Public WithEvents Label86 As System.Windows.Forms.Label
	Public WithEvents Label87 As System.Windows.Forms.Label
	Public WithEvents LblHatsugen As System.Windows.Forms.Label
	Public WithEvents Label88 As System.Windows.Forms.Label
	Public WithEvents Label85 As System.Windows.Forms.Label
	Public WithEvents Label84 As System.Windows.Forms.Label
	Public WithEvents Label83 As System.Windows.Forms.Label
	Public WithEvents TxtK4C As System.Windows.Forms.TextBox
	Public WithEvents Label80 As System.Windows.Forms.Label
	Public WithEvents Label90 As System.Windows.Forms.Label
	Public WithEvents Label79 As System.Windows.Forms.Label
	Public WithEvents TxtSennetsuC As System.Windows.Forms.TextBox
	Public WithEvents Label82 As System.Windows.Forms.Label
	Public WithEvents TxtK5C As System.Windows.Forms.TextBox
	Public WithEvents Label96 As System.Windows.Forms.Label
	Public WithEvents Label112 As System.Windows.Forms.Label
	Public WithEvents LblX3 As System.Windows.Forms.Label
	Public WithEvents Label110 As System.Windows.Forms.Label
	Public WithEvents Label103 As System.Windows.Forms.Label
	Public WithEvents _tabMACU_TabPage7 As System.Windows.Forms.TabPage
	Public WithEvents Label35 As System.Windows.Forms.Label
	Public WithEvents Label97 As System.Windows.Forms.Label
	Public WithEvents Label95 As System.Windows.Forms.Label
	Public WithEvents Label93 As System.Windows.Forms.Label
	Public WithEvents Label81 As System.Windows.Forms.Label
	Public WithEvents Label39 As System.Windows.Forms.Label
	Public WithEvents Label38 As System.Windows.Forms.Label
	Public WithEvents Label37 As System.Windows.Forms.Label
	Public WithEvents LblNetsuryo As System.Windows.Forms.Label
	Public WithEvents LblInequality2 As System.Windows.Forms.Label
	Public WithEvents Label111 As System.Windows.Forms.Label
	Public WithEvents Label107 As System.Windows.Forms.Label
	Public WithEvents Label105 As System.Windows.Forms.Label
	Public WithEvents Label102 As System.Windows.Forms.Label
	Public WithEvents Label101 As System.Windows.Forms.Label
	Public WithEvents Label99 As System.Windows.Forms.Label
	Public WithEvents LblHcr As System.Windows.Forms.Label
	Public WithEvents TxtNetsuryo As System.Windows.Forms.TextBox
	Public WithEvents TxtJouki As System.Windows.Forms.TextBox
	Public WithEvents TxtRyuryo As System.Windows.Forms.TextBox
	Public WithEvents TxtOutOndo As System.Windows.Forms.TextBox
	Public WithEvents TxtInOndo As System.Windows.Forms.TextBox
	Public WithEvents LblNetsuryo2 As System.Windows.Forms.Label
#End Region

	''' <summary>
	''' Copies indices 0 to 150, which is 151 entries. Both arrays must hold at least that many, or
	''' the loop throws partway through.
	''' </summary>
	Public Sub gSetArg(ByRef pSelKeitou() As typAck.KeitouInformRec, ByVal pKeitouNum As Short, ByRef piRecN() As Short)
		Dim i As Integer
		For i = 0 To 150
			SelKeitou(i) = pSelKeitou(i)
			iRecN(i) = piRecN(i)
		Next i
		KeitouNum = pKeitouNum
	End Sub

	Private Sub frmMDCU_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize
		On Error GoTo ErrorHandler
		' The trace start is logged even when the early exit below is taken.
		GBLDebugTrace.ZZStart("frmMDCU:Form_Resize")
		' Layout is skipped while controls are still being built, because Resize_Renamed needs
		' them in place.
		If IsInitializing = True Then Exit Sub
		Call Resize_Renamed()
		Exit Sub
' Errors are traced and swallowed, so a failed layout never reaches the caller.
ErrorHandler: 
		GBLDebugTrace.TraceBack()
	End Sub
	
	Public Property OutKind() As Short
		Get
			OutKind = PVT_OutKind
		End Get
		Set(ByVal Value As Short)
			PVT_OutKind = Value
		End Set
	End Property
	
	Private Sub Init_spdAirCond()
		'UPGRADE_ISSUE: 定数 SS_COLOR_TYPE_BACKGROUND はアップグレードされませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="B0EF9909-E881-4F2D-A979-4C4A8502DBE3"' をクリックしてください。
		spdAirCond_0_Sheet1.LockBackColor = System.Drawing.ColorTranslator.FromOle(&H80FFFF)
		' Both spdAirCond sheets get the same OLE color for locked cells, so they look alike.
		spdAirCond_1_Sheet1.LockBackColor = System.Drawing.ColorTranslator.FromOle(&H80FFFF)
	End Sub

	'---------------------------------------------------------------------------
	' 機能      : 送風機系統表の高さを調節する
	'
	' 返り値    : なし
	'
	' 機能説明  :
	'
	' 備考      :
	'---------------------------------------------------------------------------
	Private Sub RemoveVentTable()
		Dim dTop As Integer
		Dim nPnlH As Integer
		Dim nVision As Integer

		nPnlH = pnlMACU(4).Height
		' The table's left edge is kept as the X position for spdSoufuuKei below.
		dTop = spdSoufuu.Left

		' Example: a panel 400 high, title top 10 and height 20, total table 20, DPI factor 1 and
		' caption 22 leaves 320. With rows 16 high that gives Int(20), so 20 visible rows.
		nPnlH = nPnlH - spdTitle.Top - spdTitle.Height - spdSoufuuKei.Height - 8 * DPIUtil.GBL_DPIFactorY - cptFuuRyouHi.Height
		nVision = Int(nPnlH / spdSoufuu_Sheet1.Rows(0).Height)


		'追加
		If spdSoufuu_Sheet1.RowCount < nVision Then
			' A short list shrinks the table to its row count instead of leaving blank rows.
			nVision = spdSoufuu_Sheet1.RowCount
		End If
		If nVision + spdSoufuu.GetViewportTopRow(0) > spdSoufuu_Sheet1.RowCount Then
			' If the current scroll would run past the last row, the viewport is moved back so
			' that the final row sits at the bottom.
			spdSoufuu.SetViewportTopRow(0, spdSoufuu_Sheet1.RowCount - nVision)
		End If

		' Every row is set to height 16. The bounds below multiply the visible count by the
		' row-header height.
		spdSoufuu_Sheet1.SetMultipleRowHeights(0, spdSoufuu_Sheet1.RowCount, 16)
		'ADD-S 2023/07/10
		spdSoufuu.SetBounds(spdSoufuu.Left, spdSoufuu.Top, spdSoufuu.Width, nVision * spdSoufuu_Sheet1.RowHeader.Rows(0).Height + 2 * DPIUtil.GBL_DPIFactorY)
		'ADD-E 2023/07/10

		'MOD-S 2023/07/10
		spdSoufuuKei.SetBounds(dTop, spdSoufuu.Top + nVision * spdSoufuu_Sheet1.RowHeader.Rows(0).Height - 1 * DPIUtil.GBL_DPIFactorY, 0, 0, Windows.Forms.BoundsSpecified.X Or Windows.Forms.BoundsSpecified.Y)
		'MOD-E 2023/07/10
	End Sub

	Private Function DispRefresh(ByRef DispTab As Short) As Short
		Dim ret As Short
		Dim rc As Short
		Dim i As Short

		GBLDebugTrace.ZZEnt("DispRefresh")
		ret = 0
		' The flag stays 0 unless every requested step succeeds. An early exit leaves it at 0 and
		' skips the EntalBuf copy.
		FrmActivateFlag = 0
		' Each bit selects one step. For example, DispTab = 73 (1+8+64) runs DispBasicCond, the
		' table sizing and the chart drawing.
		If (DispTab And 1) > 0 Then
			Call DispBasicCond(SDUDATA)
		End If
		If ((DispTab And 2) > 0) Then
			' The first tab is not redrawn when Syukei is 20101 or KeisanKubun is 3.
			If ((GBL_KEITOU.Syukei <> 20101) And (SDUDATA.Capacity.KeisanKubun <> 3)) Then
				Call DispTab1(Me, AirCond, AcuForm, 1)
			End If
		End If
		If (DispTab And 4) > 0 Then
			Call DispTab1(Me, AirCond, AcuForm, 2)
		End If

		If (DispTab And 8) > 0 Then
			Call RemoveVentTable()
		End If
		'UPGRADE_WARNING: ビット演算の動作が異なる可能性があります。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="92AC03DB-0BF7-46A7-A018-AB2418E1534C"' をクリックしてください。
		If ((DispTab And 16) > 0 Or DispTab And 32) <> 0 Then
			rc = EDTACU1(SDUDATA)
			' A negative code stops the refresh and becomes the return value.
			If rc < 0 Then
				ret = rc
				GoTo DispRefresh_Exit
			End If
		End If
		If (DispTab And 64) > 0 Then
			rc = Draw空気線図(Me)
			If rc < 0 Then
				ret = rc
				GoTo DispRefresh_Exit
			End If
		End If
		If (DispTab And 128) > 0 Then
			' Bit 128 reruns DispBasicCond after EDTACU1 and the drawing steps have run.
			Call DispBasicCond(SDUDATA)
		End If

		FrmActivateFlag = 1
		' Copies 101 entries, one field at a time.
		For i = 0 To 100
			EntalBuf1(i).X = EntalBuf(i).X
			EntalBuf1(i).Y = EntalBuf(i).Y
			EntalBuf1(i).ARG = EntalBuf(i).ARG
			EntalBuf1(i).MojiText = EntalBuf(i).MojiText
			EntalBuf1(i).Flag = EntalBuf(i).Flag
			EntalBuf1(i).FType = EntalBuf(i).FType
		Next i

DispRefresh_Exit: 
		DispRefresh = ret
		GBLDebugTrace.ZZExit(("DispRefresh " & CStr(ret)))
	End Function
	'----------------------------------------------------------
	'機能      : 送風機系統表の集計値を表示する
	'機能説明  :
	'備考      :
	'----------------------------------------------------------
	Private Sub DispVentTotal()
		Dim TmpStr As String
		GBLDebugTrace.ZZEnt("DispVentTotal")
		' Builds one tab-separated row from the totals in RoomBuf(0). The double tab after V1
		' leaves one cell empty.
		TmpStr = strform(RoomBuf(0).ACV.qv, 8) & vbTab & strform(RoomBuf(0).ACV.V1, 6, 0) & vbTab & vbTab & strform(RoomBuf(0).ACN.OA, 6) & vbTab & strform(RoomBuf(0).ACV.Qrc, 8) & vbTab & strform(RoomBuf(0).ACV.dth, 5, 1) & vbTab & strform(RoomBuf(0).ACV.Qrh, 10) & vbTab & strform(RoomBuf(0).ACV.Qr, 10) '#1323 2008/06/23
		AppUtilForDotNet.setSPDClip(spdSoufuuKei_Sheet1, 0, 0, 1, 8, TmpStr)
		GBLDebugTrace.ZZExit("DispVentTotal")
	End Sub

	'----------------------------------------------------------
	'機能      : 再計算を実行する
	'機能説明  :
	'備考      :
	'----------------------------------------------------------
	Private Sub recalcACU()
	End Sub

	'COMP_FLG : 0 冷水コイル使用時 3方コック比較温度
	'         : 1 電気ヒータ使用時 電気ヒータ温度
	Private Function miGetDtcCompVal(ByVal flg As Short) As Short
		Const DEF_COMPVAL As Short = 13
		Dim compVal As Short
		GBLDebugTrace.ZZEnt("miGetDtcCompVal")
		' Any flg other than 0 or 1 keeps the default of 13. For example, flg = 2 returns 13.
		compVal = DEF_COMPVAL
		Select Case flg
			Case 0
				compVal = 13
			Case 1
				compVal = 14
		End Select
		miGetDtcCompVal = compVal
		GBLDebugTrace.ZZExit("miGetDtcCompVal")
	End Function

	Private Function Santei() As Short
		Dim ret As Short
		GBLDebugTrace.ZZEnt("Santei")
		ret = 0
		' ResetACU runs first so the two water calculations start from a reset AirCond. This
		' function always returns 0.
		Call ResetACU(AirCond)
		Call mCalcWaterO()
		Call mCalcWaterR()
		Santei = ret
		GBLDebugTrace.ZZExit(("Santei " & CStr(ret)))
	End Function


	'機能：結線情報の検索
	'    入力：機器のレコード番号
	'    出力：該当結線情報の結線の開始行
	Private Sub SearchKessen(ByRef arg As String, ByRef lary As Short)
		Dim i As Short


		' Only rows 1 to 12 are searched, so 0 means no match. With duplicate keys, the first
		' matching row wins.
		lary = 0

		For i = 1 To 12
			If Kessen(i, 0) = arg Then
				lary = i
				Exit For
			End If
		Next i

	End Sub


	'	LOTUS資料より
	'	制御方式の表示
	'	主幹　定風量、ＣＷＶ他　室内、　外気
	'	ファン　定風量（ＣＷＶ　定風量）VAV　外気（大温度差）
	'	ただし、省エネの場合は設計温度記号の下に表示
	Private Sub SwitchDisp_U_C()
		picSentei(20).Visible = True
	End Sub


	Private Function WriteHEYA() As Short
		On Error GoTo ErrorHandler
		Dim fnum As Short
		Dim nr As Short
		Dim i As Short

		Dim ret As Short

		Dim burari As Integer
		Const FNAME As String = ".ROM"

		ret = 0
		GBLDebugTrace.ZZEnt("WriteHEYA")

		' The file is opened for random access, using the room record length as the record size.
		fnum = FileOpenMan(gblAce.GBL_WorkingDirectory & FNAME, "RAND_RW", typAcr.RoomConditionRecLength)
		If fnum < 0 Then

			ret = -1
		Else

			nr = CShort(LOF(fnum) / typAcr.RoomConditionRecLength)
			For i = 1 To RoomNum

				ROOMDATA.ROOM.Kai = ""          'ADD 2006/01/26 OAセットで消えないよう
				ROOMDATA.ROOM.Kigou = ""        'ADD 2006/01/26 OAセットで消えないよう
				ROOMDATA.ROOM.Meisyou = ""        'ADD 2006/01/26 OAセットで消えないよう
				' Each room is read and written at its own RoomRecNo, so only those records
				' change.
				FileGet(fnum, ROOMDATA, RoomBuf(i).RoomRecNo)


				'耐震にてエラー発生のためOAFlgを退避
				burari = ROOMDATA.ACN.OA
				ROOMDATA.ACN = RoomBuf(i).ACN
				' Only the OA value stored in the file survives. The rest of ACN comes from
				' RoomBuf.
				ROOMDATA.ACN.OA = burari
				ROOMDATA.ACV(0) = RoomBuf(i).ACV

				' The record is prepared for writing before FilePut puts it back in the same slot.
				ROOMDATA.setDataForFilePut()
				FilePut(fnum, ROOMDATA, RoomBuf(i).RoomRecNo)
			Next i
		End If


		If fnum > 0 Then
			FileClose(fnum)
		End If


		WriteHEYA = ret
		GBLDebugTrace.ZZExit(("WriteHEYA " & CStr(ret)))
		Exit Function
ErrorHandler: 
		' The error is re-raised with a file-specific description, so callers get an exception
		' rather than the -2 code.
		ret = -2
		If fnum > 0 Then
			FileClose(fnum)
		End If
		With Err()
			.Description = FileErrorMessage(.Number, "作業用ファイル ROM")
		End With
		Err.Raise(Err.Number, Err.Source, Err.Description)
	End Function

End Class
