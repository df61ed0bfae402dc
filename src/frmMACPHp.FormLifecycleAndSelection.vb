' Runs the selection screen for one packaged air-conditioner record, covering both air-cooled and
' heat-pump types. FormLoad copies entry ACPNum of ACPDATA_ into the working ACPDATA and builds
' fixed lists and headings. Activate_Renamed then fills the type-dependent lists in ACPAHP, runs
' or reloads the machine selection, and sets PVT_FrmActivateFlag so the field handlers start
' reacting. Each edit writes into ACPDATA and lets AceMPDsp refresh the IERR flags. cmdOK copies
' ACPDATA back into ACPDATA_, passes the data out through AceMInpRoom and closes the screen.
Partial Class frmMACPHp
	Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナで生成されたコード "
	
#End Region

	''' <summary>
	''' Confirms when any IERR flag is still set, then records the selection as done and hands the
	''' data back to the caller. ModifiedFlag stays False while this runs and is set True again on
	''' every exit path, including the error handler.
	''' </summary>
	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
		On Error GoTo L0
		Dim I As Short
		Dim errType As Short
		Dim iRet As Short
		Dim strMsg As String
		Dim exitFlag As Short
		Dim iSts As Short
		AppMain.GBLDebugTrace.ZZStart("frmMACPHp:cmdOK_Click")
		System.Windows.Forms.Application.DoEvents()
		AppMain.GBL_Appli.GetActiveDocument.ModifiedFlag = False
		exitFlag = 0
		errType = 0
		' IERR(2) is checked first so it wins over the other flags. For example, IERR(5)=1 with
		' IERR(2)=0 gives errType 1 and the "values differ from the selection chart" prompt, while
		' IERR(2)=1 always gives the "no model selected" prompt.
		If IERR(2) = 1 Then
			errType = 2
		Else
			For I = 1 To 21
				If IERR(I) = 1 Then
					errType = 1
					Exit For
				End If
			Next I
		End If
		If errType = 0 Then
			exitFlag = 1
		Else
			If errType = 1 Then
				strMsg = "選定図表の諸元値と異なる値が存在しますが" & vbCr & "終了してよろしいですか。"
			Else
				strMsg = "形番が選定されていませんが終了してよろしいですか。"
			End If
			iRet = MsgBox(strMsg, MsgBoxStyle.OkCancel Or MsgBoxStyle.Exclamation, Me.Text)
			If iRet = MsgBoxResult.Ok Then
				exitFlag = 1
			End If
		End If
		If exitFlag = 1 Then
			' These are the same flags that ACPAHP reads on the next activation, where a set flag
			' makes it call LoadACP instead of running SelectACP again.
			If IDSP = 2 Then
				gblAce.GBL_KEITOU.SenteiFlag = 1
			Else
				If Not (ROOMZONE.Zone(ACPNum - 1).DirectNo = -1) Then
					ROOMZONE.SenteiFlag(ACPNum - 1) = 1
				End If
			End If
			LastCond = 1
			' The working copy goes back into its slot before SetACP_RoomData passes the whole
			' array out. Without this, the edits made on this screen would not reach the caller.
			ACPDATA_(ACPNum) = ACPDATA.Clone()
			AceMInpRoom.SetACP_RoomData(ROOMDATA, ROOMZONE, ACPDATA_)
			AceMInpRoom.ExitMPacHp = LastCond
			' When IDSP is 2, the system info is written and both parent selection forms are
			' closed. Otherwise, frmMInpRoom receives the record number and LastCond.
			If IDSP = 2 Then
				KeitouSub.WriteKeitouInf(gblAce.GBL_KEITOU)
				iSts = ACPInpRoom.ExitAceMPac()
				My.Forms.frmMSelRoom.Close()
				My.Forms.frmMSelKeito.EndChildForm(True)
			Else
				My.Forms.frmMInpRoom.ExitACP(ACPNum, LastCond)
			End If
			Me.Close()
		End If
		AppMain.GBL_Appli.GetActiveDocument.ModifiedFlag = True
		Exit Sub
L0:
		AppMain.GBLDebugTrace.TraceBack()
		AppMain.GBL_Appli.GetActiveDocument.ModifiedFlag = True
	End Sub

	''' <summary>
	''' Reruns the machine selection for the current inputs. The model number is cleared first so
	''' that the result reflects only this run.
	''' </summary>
	Private Sub cmdSantei_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSantei.Click
		Dim iSelErr As Short
		On Error GoTo L0
		Dim iSts As Short
		AppMain.GBLDebugTrace.ZZStart("frmMACPHp:cmdSantei_Click")
		IERR(2) = 0
		ACPDATA.Machine.Kataban = ""
		iSts = SelectAcpSub.SelectACP(ACPDATA, ACPSDR, iSelErr)
		' An iSelErr of -1 means no model fits. The "********" marker and the IERR(2) flag are the
		' same pair that ACPAHP and cmdOK test.
		If iSelErr = -1 Then
			IERR(2) = 1
			ACPDATA.Machine.Kataban = "********"
			ACPDATA.Machine.CompreskW = 0
		Else
			' For itype 4 with StSyurui 0, the steam values returned by the selection are zeroed.
			If itype = 4 Then
				If ACPDATA.Plan.StSyurui = 0 Then
					ACPDATA.Machine.Steam = 0
					ACPDATA.Machine.StkW = 0
				End If
			End If
		End If
		iSts = AceMPDsp.ACPSDisp(itype, IDSP, 0, YK, XK, ACPDATA, ACPSDR, IERR)
		SetSHKwRange()
		lblErrMessage.Text = ""
		Exit Sub
L0:
		AppMain.GBLDebugTrace.TraceBack()
	End Sub

	''' <summary>
	''' Must run after FormLoad, because it depends on itype, ACPDATA and the zone data that
	''' FormLoad loads. Index 2 makes the 14:00 entry the default choice in the hour list.
	''' </summary>
	Public Sub Activate_Renamed()
		On Error GoTo L0
		Dim iSts As Short
		AppMain.GBLDebugTrace.ZZStart("frmMACPHp:Init")
		With cboOAHour
			.Items.Clear()
			.Items.Add("９時 ")
			.Items.Add("12時 ")
			.Items.Add("14時 ")
			.Items.Add("16時 ")
			.SelectedIndex = 2
		End With
		iSts = ACPAHP(ACPDATA, ROOMDATA, ROOMZONE)
		Resize_Renamed()
		System.Windows.Forms.Application.DoEvents()
		pnlMACP(0).Visible = True
		tabMACP.Visible = True
		My.Forms.frmACE.MDIEnabled = True
		Activate()
		' Setting this to 1 last keeps the Leave and CheckedChanged handlers idle while the form
		' is being filled.
		PVT_FrmActivateFlag = 1
		Exit Sub
L0:
		AppMain.GBLDebugTrace.TraceBack()
	End Sub

	''' <summary>
	''' Returns 0 on success, or the first negative status from GetDBWB, SelectACP or LoadACP.
	''' a_ACPDATA is updated in place.
	''' </summary>
	Private Function ACPAHP(ByRef a_ACPDATA As typAcp.ACPInformRec, ByRef RCR As typAcr.RoomConditionRec, ByRef RZR As typAcz.RoomZoneRec) As Short
		Dim wkACP As typAcp.ACPInformRec
		Dim iMode As Short
		Dim I As Short
		Dim iSelErr As Short
		Dim iRet As Short = 0
		Dim iSts As Short
		AppMain.GBLDebugTrace.ZZEnt("ACPAHP")
		itype = a_ACPDATA.Syurui
		' itype 4 offers both floor-standing forms (direct-blow and duct). Every other type offers
		' only the duct form.
		If itype = 4 Then
			AceMPDsp.frmMACPin.imnFanMotor.MaxLength = 5
			AceMPDsp.frmMACPin.imnFanMotor.Tag = "5,2,0.00,99.99"
			AceMPDsp.frmMACPin.imnFanOutMotor.MaxLength = 5
			AceMPDsp.frmMACPin.imnFanOutMotor.Tag = "5,2,0.00,99.99"
			lblPlan(13).Text = "電動機出力   [kW]"
			lblPlan(2).Text = " 屋外電動機出力  [kW]"
			cbocontrol.Visible = True
			With cboKatashiki2
				.Items.Clear()
				.Items.Add("床置直吹形")
				.Items.Add("床置ダクト形")
			End With
			With cboKatashiki
				.Items.Clear()
				.Items.Add("床置直吹形")
				.Items.Add("床置ダクト形")
			End With
		Else
			AceMPDsp.frmMACPin.imnFanMotor.MaxLength = 5
			AceMPDsp.frmMACPin.imnFanMotor.Tag = "5,2,0.00,99.99"
			AceMPDsp.frmMACPin.imnFanOutMotor.MaxLength = 5
			AceMPDsp.frmMACPin.imnFanOutMotor.Tag = "5,2,0.00,99.99"
			lblPlan(13).Text = "電動機出力   [kW]"
			lblPlan(2).Text = " 屋外電動機出力  [kW]"
			cbocontrol.Visible = True
			With cboKatashiki
				.Items.Clear()
				.Items.Add("床置ダクト形")
			End With
			With cboKatashiki2
				.Items.Clear()
				.Items.Add("床置ダクト形")
			End With
		End If
		' Types 3 and 4 get four humidifier choices. Other types get a fifth one, steam spray,
		' placed at index 1, so the same index means a different humidifier depending on itype.
		If itype = 3 Then
			With cboKasitsuki
				.Items.Clear()
				.Items.Add("   －")
				.Items.Add("パン形")
				.Items.Add("水気化式(滴下式)")
				.Items.Add("超音波形")
			End With
		ElseIf itype = 4 Then
			With cboKasitsuki
				.Items.Clear()
				.Items.Add("   －")
				.Items.Add("パン形")
				.Items.Add("水気化式(滴下式)")
				.Items.Add("超音波形")
			End With
		Else
			With cboKasitsuki
				.Items.Clear()
				.Items.Add("      －")
				.Items.Add("蒸気スプレー式")
				.Items.Add("パン形")
				.Items.Add("水気化式(滴下式)")
				.Items.Add("超音波形")
			End With
		End If
		AceMPDsp.SetInputDataXY("AHPP5KeyInX", XK)
		AceMPDsp.SetInputDataXY("AHPP5KeyInY", YK)
		' All 21 error flags are cleared. Only the saved "********" marker re-raises IERR(2)
		' before the data is reloaded.
		For I = 1 To 21
			IERR(I) = 0
		Next I
		If a_ACPDATA.Machine.Kataban = "********" Then IERR(2) = 1
		If IDSP = 2 Then iMode = 3 Else iMode = 4
		iSts = AceMPDsp.GetDBWB(iMode, 0, a_ACPDATA, RCR, RZR)
		If iSts < 0 Then
			iRet = iSts
		Else
			' Selection works on a clone so that a failed run does not overwrite a_ACPDATA. On
			' failure, only the marker, the compressor output and the txtSHkW range are changed.
			wkACP = a_ACPDATA.Clone()
			iSelErr = 0
			' A fresh selection runs only when neither the system nor the zone is flagged as
			' already selected and the zone's DirectNo is not -1. Any other case reloads the
			' stored result through LoadACP.
			If gblAce.GBL_KEITOU.SenteiFlag = 0 And Not (RZR.Zone(ACPNum - 1).DirectNo = -1) And RZR.SenteiFlag(ACPNum - 1) = 0 Then
				iSts = SelectAcpSub.SelectACP(wkACP, ACPSDR, iSelErr)
			Else
				iSts = SelectAcpSub.LoadACP(wkACP, ACPSDR, iSelErr)
			End If
			If iSts < 0 Then
				iRet = iSts
			Else
				If iSelErr = -1 Then
					IERR(2) = 1
					a_ACPDATA.Machine.Kataban = "********"
					a_ACPDATA.Machine.CompreskW = 0
					' The Tag uses the same comma layout as txtHaikan's Tag, where txtHaikan_Enter
					' reads the third and fourth fields as the lower and upper limits.
					txtSHkW.Tag = "4,1,0,99.9"
					txtSHkW.MaxLength = 4
				Else
					a_ACPDATA = wkACP.Clone()
					SetSHKwRange()
				End If
				AceMPDsp.ACPKDisp(a_ACPDATA)
			End If
		End If
		ACPAHP = iRet
		AppMain.GBLDebugTrace.ZZExit("ACPAHP " & CStr(iRet))
	End Function

	''' <summary>
	''' Sets the input range for the support-heater output field. Every itype currently gets the
	''' same Tag and MaxLength.
	''' </summary>
	Private Sub SetSHKwRange()
		Dim dblEhkW As Double
		Select Case itype
			Case 3
				dblEhkW = ACPSDR.EhkW
				txtSHkW.Tag = "4,1,0,99.9"
				txtSHkW.MaxLength = 4
				Exit Sub
		End Select
		txtSHkW.Tag = "4,1,0,99.9"
		txtSHkW.MaxLength = 4
	End Sub

	''' <summary>
	''' Prepares the form before Activate_Renamed. The DPI scaling is guarded by PVTDPIResize so it
	''' is applied only once, even if the form loads again.
	''' </summary>
	Public Sub FormLoad()
		On Error GoTo L0
		Dim I As Short
		AppMain.GBLDebugTrace.ZZStart("frmMACPHp:Form_Load")
		mInitCtrlArray()
		If Not PVTDPIResize Then
			DPIUtil.AllResizeByDPI(Me, False)
			PVTDPIResize = True
		End If
		ACPDATA.Initialize()
		For I = 0 To 5
			ACPDATA_(I).Initialize()
		Next I
		ROOMDATA.Initialize()
		ROOMZONE.Initialize()
		ACPSDR.Initialize()
		' LastCond starts at -1 and becomes 1 only when cmdOK confirms the selection.
		PVT_FrmActivateFlag = 0
		LastCond = -1
		If IDSP = 2 Then
			My.Forms.frmACE.Enabled_NO_OVERWRITE()
		End If
		Dim grpUnit(0) As System.Drawing.Graphics
		' The unit label is drawn into a bitmap through SmartPrint, and the font and graphics are
		' disposed once drawing is done.
		PVT_bmp(0) = New System.Drawing.Bitmap(_picUNIT_0.Width, _picUNIT_0.Height)
		grpUnit(0) = System.Drawing.Graphics.FromImage(PVT_bmp(0))
		Dim fntUnit As New System.Drawing.Font("ＭＳ Ｐゴシック", 11)
		SmartPrint_.SmartPrint("[m^3@/h]", _picUNIT_0, grpUnit(0), fntUnit, 5)
		fntUnit.Dispose()
		grpUnit(0).Dispose()
		_picUNIT_0.Invalidate()
		_picUNIT_0.BorderStyle = System.Windows.Forms.BorderStyle.None
		With cboHeater
			.Items.Clear()
			.Items.Add("      －")
			.Items.Add("温水ヒーター")
			.Items.Add("電気ヒーター")
			.Items.Add("蒸気ヒーター")
		End With
		' The control-mode list is not cleared before items are added, so it relies on running
		' once per form instance.
		With cbocontrol
			.Items.Add("on-off")
			.Items.Add("3 位置")
			.Items.Add("ｲﾝﾊﾞｰﾀｰ")
		End With
		' The tab pages stay hidden and panels 1 to 4 disabled here. Activate_Renamed shows panel
		' 0 and the tab control after selection.
		tabMACP.Visible = False
		For I = 1 To 4
			pnlMACP(I).Enabled = False
		Next I
		pnlMACP(0).Visible = False
		pnlMACP(0).Enabled = True
		tabMACP.SelectedIndex = 0
		AceMInpRoom.GetACP_RoomData(ROOMDATA, ROOMZONE, ACPDATA_)
		' The working record is a clone, so entry ACPNum of ACPDATA_ changes only when cmdOK
		' copies it back.
		ACPDATA = ACPDATA_(ACPNum).Clone()
		If ACPDATA.Syurui = 2 Then
			Me.Text = "空冷式パッケージ形空気調和機の算定"
		Else
			Me.Text = "空気熱源ﾋｰﾄﾎﾟﾝﾌﾟﾊﾟｯｹｰｼﾞ形空気調和機の算定"
		End If
		stbHeading.Items(1).Text = gblAce.GBL_KEITOU.Kigou
		' The loop uses I - 1, so status items 4 through 9 are hidden when IDSP is 2 and shown
		' otherwise. The direction label takes field houi + 1 of GBL_HouiKigou.
		If IDSP = 2 Then
			stbHeading.Items(3).Text = gblAce.GBL_KEITOU.Meisyou
			For I = 5 To 10
				stbHeading.Items(I - 1).Visible = False
			Next I
		Else
			stbHeading.Items(2).Visible = False
			stbHeading.Items(3).Visible = False
			For I = 5 To 10
				stbHeading.Items(I - 1).Visible = True
			Next I
			stbHeading.Items(5).Text = ROOMDATA.ROOM.Kigou
			stbHeading.Items(7).Text = ROOMDATA.ROOM.Meisyou
			stbHeading.Items(9).Text = RTrim(Strf_.MidDelim(gblAce.GBL_HouiKigou, ACPDATA.houi + 1))
		End If
		Panel1.BringToFront()
		Exit Sub
L0:
		AppMain.GBLDebugTrace.TraceBack()
	End Sub

	''' <summary>
	''' Fills the MDI client area and centres the tab control within a width of at least 594
	''' DPI-scaled pixels. For example, a client width of 500 at factor 1.0 becomes 594, and a tab
	''' width of 560 gives iLeft = 17. The buttons, error label and Panel1 are placed relative to
	''' that left edge.
	''' </summary>
	Public Sub Resize_Renamed()
		If IsInitializing Then Exit Sub
		If Not (WindowState = System.Windows.Forms.FormWindowState.Minimized) Then
			Me.SetBounds(0, 0, My.Forms.frmACE.GetMdiClient().ClientRectangle.Width, My.Forms.frmACE.GetMdiClient().ClientRectangle.Height)
			Dim iTop As Integer
			Dim iWidth As Integer = Me.ClientRectangle.Width
			If iWidth < 594 * DPIUtil.GBL_DPIFactorX Then iWidth = CInt(594 * DPIUtil.GBL_DPIFactorX)
			iTop = tabMACP.Top
			Dim iLeft As Integer = CInt((iWidth - tabMACP.Width) / 2)
			If iLeft < 0 Then iLeft = 0
			tabMACP.SetBounds(iLeft, iTop, 0, 0, System.Windows.Forms.BoundsSpecified.Location)
			cmdCANCEL.SetBounds(iLeft + tabMACP.Width - cmdCANCEL.Width, 0, 0, 0, System.Windows.Forms.BoundsSpecified.X)
			cmdOK.SetBounds(CInt(cmdCANCEL.Left - 8 * DPIUtil.GBL_DPIFactorX - cmdOK.Width), 0, 0, 0, System.Windows.Forms.BoundsSpecified.X)
			lblErrMessage.SetBounds(CInt(iLeft + 8 * DPIUtil.GBL_DPIFactorX), 0, 0, 0, System.Windows.Forms.BoundsSpecified.X)
			Panel1.SetBounds(CInt(iLeft + 4 * DPIUtil.GBL_DPIFactorX + tabMACP.Width - Panel1.Width), CInt(iTop + 2 * DPIUtil.GBL_DPIFactorY), 0, 0, System.Windows.Forms.BoundsSpecified.Location)
		End If
	End Sub

	''' <summary>
	''' Repeats the frame call that FormLoad makes when IDSP is 2, so the frame gets the same call
	''' on both entry and exit.
	''' </summary>
	Private Sub frmMACPHp_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		If IDSP = 2 Then My.Forms.frmACE.Enabled_NO_OVERWRITE()
	End Sub

	''' <summary>
	''' Key code 13 is Enter. Pressing it runs the Leave logic directly, so the value is applied
	''' without moving focus.
	''' </summary>
	Private Sub imnCompMotor_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles imnCompMotor.KeyDown
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		If KeyCode = 13 Then imnCompMotor_Leave(imnCompMotor, New System.EventArgs())
	End Sub

	''' <summary>
	''' Index 6 passed to ACPSKeyIn is the item for compressor output. The value is parsed with CSng
	''' after the range check.
	''' </summary>
	Private Sub imnCompMotor_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imnCompMotor.Leave
		If PVT_FrmActivateFlag = 1 Then
			On Error GoTo L0
			Dim iSts As Short
			AppMain.GBLDebugTrace.ZZStart("frmMACPHp:imnCompMotor_LostFocus")
			iSts = InputManSub.TextBoxNumInvalidRange(imnCompMotor)
			ACPDATA.Machine.CompreskW = CSng(imnCompMotor.Text)
			iSts = AceMPDsp.ACPSKeyIn(itype, 2, 6, YK, XK, ACPDATA, ACPSDR, IERR)
		End If
		Exit Sub
L0:
		AppMain.GBLDebugTrace.TraceBack()
	End Sub

	''' <summary>
	''' On entry, GetLimits fills dblLimit for item 9 and the limits are shown as a guidance
	''' message. The message code differs when itype is 4.
	''' </summary>
	Private Sub imnFanMotor_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imnFanMotor.Enter
		Dim dblLimit(2) As Double
		On Error GoTo L0
		AppMain.GBLDebugTrace.ZZStart("frmMACPHp:imnFanMotor_GotFocus")
		AceMPDsp.GetLimits(itype, ACPDATA, ACPSDR, 9, dblLimit)
		If Not (itype = 4) Then
			AceMPDsp.dispACPErrMsg(259, dblLimit, 0)
		Else
			AceMPDsp.dispACPErrMsg(279, dblLimit, 0)
		End If
		Exit Sub
L0:
		AppMain.GBLDebugTrace.TraceBack()
	End Sub

	Private Sub imnFanMotor_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles imnFanMotor.KeyDown
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		If KeyCode = 13 Then imnFanMotor_Leave(imnFanMotor, New System.EventArgs())
	End Sub

	''' <summary>
	''' Item 9 matches IERR(9), which SetCOLOR uses to colour the field after ACPSKeyIn has
	''' re-evaluated it.
	''' </summary>
	Private Sub imnFanMotor_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imnFanMotor.Leave
		If PVT_FrmActivateFlag = 1 Then
			On Error GoTo L0
			Dim iSts As Short
			AppMain.GBLDebugTrace.ZZStart("frmMACPHp:imnFanMotor_LostFocus")
			iSts = InputManSub.TextBoxNumInvalidRange(imnFanMotor)
			ACPDATA.Plan.VekW = CSng(imnFanMotor.Text)
			iSts = AceMPDsp.ACPSKeyIn(itype, 2, 9, YK, XK, ACPDATA, ACPSDR, IERR)
			SetColor_.SetCOLOR(IERR(9), imnFanMotor)
		End If
		Exit Sub
L0:
		AppMain.GBLDebugTrace.TraceBack()
	End Sub

	Private Sub imnFanOutMotor_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imnFanOutMotor.Enter
		Dim dblLimit(2) As Double
		On Error GoTo L0
		AppMain.GBLDebugTrace.ZZStart("frmMACPHp:imnFanOutMotor_GotFocus")
		AceMPDsp.GetLimits(itype, ACPDATA, ACPSDR, 12, dblLimit)
		AceMPDsp.dispACPErrMsg(262, dblLimit, 0)
		Exit Sub
L0:
		AppMain.GBLDebugTrace.TraceBack()
	End Sub

	Private Sub imnFanOutMotor_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles imnFanOutMotor.KeyDown
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		If KeyCode = 13 Then imnFanOutMotor_Leave(imnFanOutMotor, New System.EventArgs())
	End Sub

	''' <summary>
	''' Unlike the other Leave handlers, this one does not check PVT_FrmActivateFlag. It writes
	''' VeOkW and colours the field from IERR(12).
	''' </summary>
	Private Sub imnFanOutMotor_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imnFanOutMotor.Leave
		On Error GoTo L0
		Dim iSts As Short
		AppMain.GBLDebugTrace.ZZStart("frmMACPHp:imnFanOutMotor_LostFocus")
		iSts = InputManSub.TextBoxNumInvalidRange(imnFanOutMotor)
		ACPDATA.Machine.VeOkW = CSng(imnFanOutMotor.Text)
		iSts = AceMPDsp.ACPSKeyIn(itype, 2, 12, YK, XK, ACPDATA, ACPSDR, IERR)
		SetColor_.SetCOLOR(IERR(12), imnFanOutMotor)
		Exit Sub
L0:
		AppMain.GBLDebugTrace.TraceBack()
	End Sub

	''' <summary>
	''' Handles Enter for the heater input array and finds the sending element's index through
	''' GetCtrlIndex.
	''' </summary>
	Private Sub imnHeater_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs)
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(eventSender)
		If KeyCode = 13 Then imnHeater_Leave(imnHeater(Index), New System.EventArgs())
	End Sub

	Private Sub imnKasitsuki_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs)
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(eventSender)
		If KeyCode = 13 Then imnKasitsuki_Leave(imnKasitsuki(Index), New System.EventArgs())
	End Sub

	''' <summary>
	''' CheckedChanged fires both on the button being cleared and on the one being set, so only the
	''' newly checked button is processed. Index 0 means no support heater: it hides txtSHkW and
	''' zeroes Hojo and hekW. Any other index shows the field and, if Hojo is 0, sets it to 2 for
	''' itype 3 or 4 for itype 4.
	''' </summary>
	Private Sub optSupportHeater_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		Dim iSelErr As Short
		If eventSender.Checked Then
			Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(eventSender)
			If PVT_FrmActivateFlag = 1 Then
				On Error GoTo L0
				Dim iFlag As Short
				Dim iSupport As Short
				Dim iSts As Short
				AppMain.GBLDebugTrace.ZZStart("frmMACPHp:optSupportHeater_Click")
				If optSupportHeater(Index).Checked Then
					If Index = 0 Then
						txtSHkW.Visible = False
						iSupport = 0
					Else
						txtSHkW.Visible = True
						iSupport = 1
					End If
					If iSupport = 1 Then
						If ACPDATA.Plan.Hojo = 0 Then
							Select Case itype
								Case 3
									ACPDATA.Plan.Hojo = 2
								Case 4
									ACPDATA.Plan.Hojo = 4
							End Select
						End If
					Else
						iFlag = 1
						ACPDATA.Plan.Hojo = 0
						ACPDATA.Machine.hekW = 0
					End If
					' The selection reruns because the heater choice changes the inputs. On
					' failure, the same "********" marker used by cmdSantei is set.
					IERR(2) = 0
					iSts = SelectAcpSub.SelectACP(ACPDATA, ACPSDR, iSelErr)
					If iSelErr = -1 Then
						IERR(2) = 1
						ACPDATA.Machine.Kataban = "********"
						ACPDATA.Machine.CompreskW = 0
					Else
						' iFlag is 1 only on the no-heater path, so hekW is cleared again after
						' the selection only in that case.
						If (itype = 3 Or itype = 4) And iFlag = 1 Then
							ACPDATA.Machine.hekW = 0
						End If
						If itype = 4 Then
							If ACPDATA.Plan.StSyurui = 0 Then
								ACPDATA.Machine.Steam = 0
								ACPDATA.Machine.StkW = 0
							End If
						End If
					End If
					AceMPDsp.AHPP4Disp(ACPDATA)
					AceMPDsp.AHPP2Disp(ACPDATA)
					' Clears the error label only when its text mentions the support heater,
					' leaving other messages in place.
					If InStr(lblErrMessage.Text, "補助ヒーター") > 0 Then
						lblErrMessage.Text = Nothing
					End If
				End If
			End If
			Exit Sub
L0:
			AppMain.GBLDebugTrace.TraceBack()
		End If
	End Sub

	Private Sub txtHaikan_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtHaikan.Enter
		Dim dblLimit(2) As Double
		On Error GoTo L0
		AppMain.GBLDebugTrace.ZZStart("frmMACPHp:txtHaikan_GotFocus")
		' The guidance limits come from the third and fourth comma-separated fields of txtHaikan's
		' own Tag.
		dblLimit(1) = CDbl(Strf_.MidDelim(CStr(txtHaikan.Tag), 3))
		dblLimit(2) = CDbl(Strf_.MidDelim(CStr(txtHaikan.Tag), 4))
		AceMPDsp.dispACPErrMsg(293, dblLimit, 0)
		Exit Sub
L0:
		AppMain.GBLDebugTrace.TraceBack()
	End Sub

	''' <summary>
	''' The label text is saved before the Leave logic runs and restored afterwards. This keeps
	''' whatever message was showing before Enter was pressed.
	''' </summary>
	Private Sub txtHaikan_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtHaikan.KeyDown
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		If KeyCode = 13 Then
			Dim strMsg As String = lblErrMessage.Text
			txtHaikan_Leave(txtHaikan, New System.EventArgs())
			lblErrMessage.Text = strMsg
		End If
	End Sub
End Class
