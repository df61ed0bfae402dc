' Draws the air states of one kind onto the chart and reads this system's record from the ACU work
' file. PlotSenzuSub converts ten states to screen coordinates, joins them with the segments
' listed in a Kessen entry chosen by the form code, then marks points and places numbered labels
' pushed away from their centre. ReadACUrec scans fixed-length records for the current DiscrimNo
' and, when none matches, prepares a default record and the slot it belongs in.
Imports System.Math

Imports VB = Microsoft.VisualBasic

Partial Friend Class frmMACU
	Inherits System.Windows.Forms.Form

#Region "空調線図作成"
	''' <summary>
	''' kind 1 draws in blues and any other kind in reds; AcuForm(kind) Mod 10000 selects both the
	''' label scheme and the Kessen entry.
	''' </summary>
	Private Sub PlotSenzuSub(ByRef frm As Object, ByRef AirCond(,) As typAcu.AirState, ByRef AcuForm() As Short, ByRef kind As Short)
		Dim KSNo As Short
		Dim PtX(10) As Single, PtY(10) As Single
		Dim P1(10) As Integer, P2(10) As Integer, IC(10) As String, ICC(10) As Short
		Dim sq As Short
		Dim MCol As Color, LCol As Color
		Dim FIC As String
		Dim IZz As Integer, NKess As Short
		Dim ii As Short, jj As Short, PP As Short, MM As Short
		Dim X As Single, Y As Single, XX As Single, YY As Single, ZZ As Single
		Dim XXS As Single, YYS As Single, YYT As Single, XXT As Single
		Dim A As Double, T As Double, S As Single
		Dim fnt As New Drawing.Font("ＭＳ ゴシック", 10)
		Dim siz As Drawing.SizeF = PVTGraphics.MeasureString("9", fnt)
		Dim cw As Single = siz.Height
		Dim cw2 As Single = cw / 2
		Dim KeizoKKG As Boolean
		Dim pn As Drawing.Pen

		GBLDebugTrace.ZZEnt("PlotSenzuSub")

		' ICC maps a label position to a point index and IC holds each point's printed label; by
		' default position n shows point n labelled n.
		For ii = 1 To 10

			ICC(ii) = ii
			IC(ii) = CStr(ii)
		Next ii

		' For form codes above 1000, point 10 is labelled "2 ’" and inserted at position 3, so ICC
		' becomes 1, 2, 10, 3, 4, ..., 9.
		If AcuForm(kind) Mod 10000 > 1000 Then
			IC(10) = "2 ’"
			ICC(3) = 10
			For ii = 4 To 10
				ICC(ii) = ii - 1
			Next ii
		End If
		' With a fixed Dtc2 on kind 1, point 9 takes label "1" and the first position, while point
		' 1 is relabelled "1 ’".
		If kind = 1 And GBL_KEITOU.IsFixedDtc2() = 1 Then
			IC(9) = "1"
			IC(1) = "1 ’"
			ICC(1) = 9
		End If
		If TypAcsdu.gblIsSDU Then
			IC(2) = IIf(kind = 1, "4", "6")
			IC(3) = "7"
			IC(4) = "8"
		End If
		For ii = 1 To 10
			A = AirCond(ii, kind).X
			T = AirCond(ii, kind).h
			Aircd.CalENTAL(AirCond(ii, kind).t, A, T)
			SetWin.AirToScr(A, T, PtX(ii), PtY(ii))
		Next ii

		KeizoKKG = typAck.gblIsPacGaichoKi(GBL_KEITOU)
		If kind = 1 Then
			Select Case AcuForm(kind) Mod 10000
				Case 1, 3
					If GBL_KEITOU.Syukei = 20103 Or KeizoKKG Then
						SearchKessen("SENZUC1", KSNo)
					Else
						SearchKessen("SENZUC1", KSNo)
					End If
				Case 2
					If GBL_KEITOU.Syukei = 20103 Or KeizoKKG Then
						SearchKessen("SENZUC2", KSNo)
					Else
						SearchKessen("SENZUC2", KSNo)
					End If
				Case 1001, 1003
					If GBL_KEITOU.Syukei = 20103 Or KeizoKKG Then
						SearchKessen("SENZUC1001", KSNo)
					Else
						SearchKessen("SENZUC1001", KSNo)
					End If
				Case 1002
					If GBL_KEITOU.Syukei = 20103 Or KeizoKKG Then
						SearchKessen("SENZUC1002", KSNo)
					Else
						SearchKessen("SENZUC1002", KSNo)
					End If
			End Select
			LCol = Drawing.Color.FromArgb(0, &H0, &HFF)
			MCol = Drawing.Color.FromArgb(0, &H0, &HC8)
		Else
			Select Case AcuForm(kind) Mod 10000
				Case 1, 2, 3
					If GBL_KEITOU.Syukei = 20103 Or KeizoKKG Then
						SearchKessen("SENZUH1", KSNo)
					Else
						SearchKessen("SENZUH1", KSNo)
					End If
				Case 1001, 1002, 1003
					If GBL_KEITOU.Syukei = 20103 Or KeizoKKG Then
						SearchKessen("SENZUH1001", KSNo)
					Else
						SearchKessen("SENZUH1001", KSNo)
					End If
				Case 2001, 2002, 2003
					If GBL_KEITOU.Syukei = 20103 Or KeizoKKG Then
						SearchKessen("SENZUH2001", KSNo)
					Else
						SearchKessen("SENZUH2001", KSNo)
					End If
			End Select
			LCol = Drawing.Color.FromArgb(&HFF, &H0, &H0)
			MCol = Drawing.Color.FromArgb(&HC8, &H0, &H0)
		End If

		' When OAtot plus OArev is zero, point 2 and every segment touching it are left out of
		' lines, markers and labels.
		IZz = ACUDATA.Ventirate.OAtot + ACUDATA.Ventirate.OArev
		' Field 1 of the entry gives the labelled position count and field 2 the segment count;
		' segment n joins the points in fields 2n+1 and 2n+2, so segment 2 reads fields 5 and 6.
		FIC = Kessen(KSNo, 1)
		NKess = Val(MidDelim(FIC, 1))
		sq = Val(MidDelim(FIC, 2))

		'液冷
		If kind = 1 And GBL_KEITOU.IsFixedDtc2() = 1 Then
			' Appends point 1, relabelled "1 ’" above, as an extra labelled position after those
			' from the entry.
			NKess = NKess + 1
			ICC(NKess) = 1
		End If

		pn = New Drawing.Pen(MCol, 2)
		For ii = 1 To sq
			P1(ii) = Val(MidDelim(FIC, (ii - 1) * 2 + 3))
			P2(ii) = Val(MidDelim(FIC, (ii - 1) * 2 + 4))
			' The empty branch skips the segment; OutKind values other than 1 or 2 draw nothing.
			If IZz = 0 And (P1(ii) = 2 Or P2(ii) = 2) Then
			ElseIf frm.OutKind = 1 Then
				Ental.LineDraw(pn, PtX(P1(ii)), PtY(P1(ii)), PtX(P2(ii)), PtY(P2(ii)))
			ElseIf frm.OutKind = 2 Then
				Ental.LineDraw(pn, PtX(P1(ii)), PtY(P1(ii)), PtX(P2(ii)), PtY(P2(ii)))
			End If
			Picture1.Invalidate()
		Next ii
		System.Windows.Forms.Application.DoEvents()

		X = 0.0
		Y = 0.0
		For ii = 1 To NKess
			jj = ICC(ii)
			Y = Y + PtY(jj)
		Next ii
		' Label directions radiate from a centre at point 1's X and the mean Y of all labelled
		' points.
		X = PtX(1)
		Y = Y / NKess
		For ii = NKess To 1 Step -1
			jj = ICC(ii)
			' Only the first two characters are printed as text; the prime mark is drawn
			' separately below.
			FIC = VB.Left(IC(jj), 2)
			If (GBL_KEITOU.Syukei = 20103 Or KeizoKKG) And FIC = "3" Then
			ElseIf IZz = 0 And Val(FIC) = 2 Then
			Else
				'   WC1
				pn.DashStyle = Drawing2D.DashStyle.Solid
				pn.Color = MCol   'CORF
				Dim myBrush As New System.Drawing.SolidBrush(MCol)
				Ental.EllipseFill(myBrush, PtX(jj) - 4, PtY(jj) + 4, 8, 8)
				myBrush.Dispose()
			End If
		Next ii
		For ii = NKess To 1 Step -1
			jj = ICC(ii)
			FIC = VB.Left(IC(jj), 2)
			If (GBL_KEITOU.Syukei = 20103 Or KeizoKKG) And FIC = "3" Then
			ElseIf IZz = 0 And Val(FIC) = 2 Then
			Else

				XX = PtX(jj) - X
				YY = PtY(jj) - Y
				' A point exactly at the centre gets direction (0, 1), avoiding a division by
				' zero.
				If XX = 0 And YY = 0 Then
					XX = 0.0
					YY = 1.0
				Else
					S = Sqrt(XX ^ 2 + YY ^ 2)
					XX = XX / S
					YY = YY / S
				End If
				If TypAcsdu.gblIsSDU Then
					If kind = 2 And (ii = 2 Or ii = 3) Then
						XX = 0.0
						YY = 1.0
					End If
				End If
				' The label centre starts 1.2 character heights out along the unit direction; an
				' offset of (3, 4) gives direction (0.6, 0.8).
				ZZ = 1.2
				XXS = PtX(jj) + XX * cw * ZZ
				YYS = PtY(jj) + YY * cw * ZZ
				ZZ = (cw + 2) / 2
				' If any labelled point, this one included, lies within ZZ+3 of the label centre,
				' the direction is scaled by 1.5 on X and 0.5 on Y, renormalised, and the centre
				' moved to distance ZZ; (0.6, 0.8) becomes about (0.91, 0.41). Later points are
				' tested against the moved centre.
				For MM = 1 To NKess
					PP = ICC(MM)
					XXT = PtX(PP) - XXS
					YYT = PtY(PP) - YYS
					S = Sqrt(XXT ^ 2 + YYT ^ 2)
					If (ZZ + 3) > S Then
						XX = XX * 1.5
						YY = YY * 0.5
						S = Sqrt(XX ^ 2 + YY ^ 2)
						XX = XX / S
						YY = YY / S
						XXS = PtX(jj) + XX * ZZ
						YYS = PtY(jj) + YY * ZZ
					End If
				Next MM


				' A white disc slightly larger than the outline blanks the lines beneath before
				' the text and a circle of radius ZZ+2 are drawn.
				Ental.EllipseFill(Drawing.Brushes.White, XXS - (ZZ + 3), YYS + (ZZ + 3), (ZZ + 3) * 2, (ZZ + 3) * 2)
				If InStr(IC(jj), "’") > 0 Then
					Ental.PrintString(PVTGraphics, "’", 0.0, XXS - 1 + cw2 / 1.2, YYS - 2, 1.2, 1.8, 0, 1, 0)
				End If
				Ental.PrintString(PVTGraphics, FIC, 0.0, XXS - 1 - cw2 / 2.2, YYS - 2, 1, 1, 0, 1, 1)
				'                   CORF
				pn.DashStyle = Drawing2D.DashStyle.Solid
				pn.Width = 1
				pn.Color = frm.Picture1.foreColor
				Ental.EllipseDraw(pn, XXS - (ZZ + 2), YYS + (ZZ + 2), (ZZ + 2) * 2, (ZZ + 2) * 2)

			End If


		Next ii
		pn.Dispose()
		fnt.Dispose()
		GBLDebugTrace.ZZExit("PlotSenzuSub")
	End Sub

#End Region

#Region "Record・計算結果の読込/書込/更新/書込 "
	''' <summary>
	''' Returns 0 on success and -1 when the file cannot be opened; ACUREC receives the record
	''' number to use, and LastCond is 1 only when a new record was prepared.
	''' </summary>
	Private Function ReadACUrec(ByRef ACUIDATA As typAcu.ACUInformRec, ByRef ACUREC As Short, ByRef LastCond As Short) As Short
		Dim f As Short, i As Short, FInit As Short, ACUCOUNT As Short

		On Error GoTo L0

		GBLDebugTrace.ZZEnt("ReadACUrec")

		ReadACUrec = 0
		LastCond = 0

		f = FILOPEN.FileOpenMan(GBL_WorkingDirectory & ".ACU", "RAND_RW", typAcu.ACUInformRecLength)
		If f < 0 Then
			ReadACUrec = -1
		Else
			ACUCOUNT = LOF(f) / typAcu.ACUInformRecLength
			ACUREC = 0
			FInit = 0
			' Stops at the first matching DiscrimNo; FInit keeps the first record marked -1 seen
			' before it.
			For i = 1 To ACUCOUNT

				FileGet(f, ACUIDATA, i)
				If ACUIDATA.DiscrimNo = GBL_KEITOU.DiscrimNo Then
					ACUREC = i
					Exit For
				End If
				If ACUIDATA.DiscrimNo = -1 And FInit = 0 Then
					FInit = i
				End If
			Next i

			FileClose(f)

			' With no match, a default record goes into that free slot or is appended; with 5
			' records and record 3 marked -1, ACUREC is 3, with none free it is 6.
			If ACUREC = 0 Then
				Dim ACUIDATA2 As New typAcu.ACUInformRec
				ACUIDATA2.Initialize()
				Call InitACUrec(ACUIDATA2)
				ACUIDATA2.AirPicture.CRH = 90.0!
				ACUIDATA2.Ventirate.KashiKou = 0.0!
				ACUIDATA = ACUIDATA2.Clone()
				If TypAcsdu.gblIsSDU Or GBL_KEITOU.Syukei Mod 100 = 3 Or typAck.gblIsPacGaichoKi(GBL_KEITOU) Then
					ACUIDATA.Ventirate.KaisuSeigen = 1
				Else
					ACUIDATA.Ventirate.KaisuSeigen = 0
				End If
				If FInit = 0 Then
					ACUREC = ACUCOUNT + 1
				Else
					ACUREC = FInit
				End If
				LastCond = 1
			End If
			' KashiKou 0, which includes every newly prepared record, becomes 1 when Kashitsu is
			' 1, otherwise 0.4.
			If ACUIDATA.Ventirate.KashiKou = 0 Then
				If ACUIDATA.Ventirate.Kashitsu = 1 Then
					ACUIDATA.Ventirate.KashiKou = 1
				Else
					ACUIDATA.Ventirate.KashiKou = 0.4 '旧データ
				End If
			End If
		End If
		If f > 0 Then FileClose(f)
		GBLDebugTrace.ZZExit("ReadACUrec " & CStr(ReadACUrec))
		Exit Function

L0:
		' On any error the file is closed and the error is raised again with a message from
		' FileErrorMessage.
		If f > 0 Then FileClose(f)
		ReadACUrec = -2
		Err.Description = FILOPEN.FileErrorMessage(Err.Number, "作業用ファイル ACU")
		Err.Raise(Err.Number, Err.Source, Err.Description)

		Exit Function

	End Function

#End Region

End Class
