' Drives which input controls on the form held in frmMACPin are visible, based on a selector
' value, and fills the shown controls from a shared value array. The selector and its dependent
' fields sit at fixed positions after index ikno in value, IERR and IPOS. IPOS gets 1 for each
' dependent field that is currently shown and 0 for each that is hidden, so it is reset before the
' selector is checked. The form is late bound, which needs Option Strict Off.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Module AceMPDsp
	''' <summary>
	''' Typed as Object, so control names such as imnVeP are only resolved at run time and a missing
	''' member fails when it is reached.
	''' </summary>
	Public frmMACPin As Object
	
	Private Sub SelDisp(ByRef itype As Short, ByRef ikno As Short, ByRef XPOS() As Short, ByRef YPOS() As Short, ByRef value() As Double, ByRef IPOS() As Short, ByRef IERR() As Short) 'ok
		Dim i As Short
		Select Case ikno
			Case 1
				frmMACPin.imnVeP.Visible = False
				IPOS(11) = 0
				If itype <> 4 Then
					' Outside type 4, only selector value 2 exposes field 11.
					If value(ikno) = 2 Then
						Call SetColor_.SetCOLOR(IERR(11), frmMACPin.imnVeP)
						frmMACPin.imnVeP.text = CStr(value(11))
						frmMACPin.imnVeP.Visible = True
						IPOS(11) = 1
					Else
						' Clearing the error flag for the hidden field keeps a stale error from
						' persisting while it cannot be edited.
						IERR(11) = 0
					End If
				Else
					If value(ikno) = 5 Or value(ikno) = 6 Then
						Call SetColor_.SetCOLOR(IERR(11), frmMACPin.imnVeP)
						frmMACPin.imnVeP.text = CStr(value(11))
						frmMACPin.imnVeP.Visible = True
						IPOS(11) = 1
					ElseIf value(ikno) = 2 Then 
						Call SetColor_.SetCOLOR(IERR(11), frmMACPin.imnVeP)
						frmMACPin.imnVeP.text = CStr(value(11))
						frmMACPin.imnVeP.Visible = True
						IPOS(11) = 1
					Else
						IERR(11) = 0
					End If
				End If
				
			Case 13
				' Clears IPOS(14) through IPOS(18), the five heater fields, before the chosen mode
				' marks its own.
				For i = 0 To 4
					IPOS(ikno + i + 1) = 0
				Next 
				Select Case value(ikno)
					Case 0
						frmMACPin.lblHeater.Visible = False
						frmMACPin.picHeterP(0).Visible = False
						frmMACPin.picHeterP(1).Visible = False
						frmMACPin.picHeterP(2).Visible = False
					Case 1
						frmMACPin.picHeterP(0).Visible = True
						frmMACPin.picHeterP(1).Visible = False
						frmMACPin.picHeterP(2).Visible = False
						' Index 14 is converted from W to kW and shown five wide with one decimal.
						frmMACPin.lblHeater2.Text = Strf_.strform(InputManSub.W_to_kW(value(ikno + 1)), 5, 1)
						frmMACPin.lblHeater.Visible = True
						frmMACPin.lblHeater.Text = CStr(value(ikno + 2))
						Call SetColor_.SetCOLOR(IERR(ikno + 3), frmMACPin.imnHeater(2))
						frmMACPin.imnHeater(2).Visible = True
						frmMACPin.imnHeater(2).text = CStr(value(ikno + 3))
						IPOS(ikno + 1) = 1
						IPOS(ikno + 2) = 1
						IPOS(ikno + 3) = 1
					Case 2
						' Mode 2 applies only to types 1 and 2; for any other type, nothing is
						' shown and IPOS 14 to 18 stay 0.
						If itype = 1 Or itype = 2 Then
							frmMACPin.picHeterP(0).Visible = False
							frmMACPin.picHeterP(1).Visible = True
							frmMACPin.picHeterP(2).Visible = False
							frmMACPin.lblHeater2.Text = Strf_.strform(InputManSub.W_to_kW(value(ikno + 1)), 5, 1)
							Call SetColor_.SetCOLOR(IERR(ikno + 5), frmMACPin.imnHeater(4))
							frmMACPin.imnHeater(4).Visible = True
							frmMACPin.imnHeater(4).text = CStr(value(ikno + 5))
							IPOS(ikno + 1) = 1
							IPOS(ikno + 5) = 1
						End If
					Case 3
						frmMACPin.picHeterP(0).Visible = False
						frmMACPin.picHeterP(1).Visible = False
						frmMACPin.picHeterP(2).Visible = True
						frmMACPin.lblHeater2.Text = Strf_.strform(InputManSub.W_to_kW(value(ikno + 1)), 5, 1)
						Call SetColor_.SetCOLOR(IERR(ikno + 4), frmMACPin.imnHeater(3))
						frmMACPin.imnHeater(3).Visible = True
						frmMACPin.imnHeater(3).text = CStr(value(ikno + 4))
						IPOS(ikno + 1) = 1
						IPOS(ikno + 4) = 1
				End Select
				
			Case 19
				' The two fields after selector 19 are cleared, then modes 2 to 4 mark both and
				' mode 1 marks only index 20.
				IPOS(ikno + 1) = 0
				IPOS(ikno + 2) = 0
				Select Case value(ikno)
					Case 0
						frmMACPin.imnKasitsuki(0).Visible = False
						frmMACPin.imnKasitsuki(1).Visible = False
					Case 1
						frmMACPin.imnKasitsuki(0).Visible = True
						frmMACPin.imnKasitsuki(0).text = Strf_.strform(value(ikno + 1), 4, 1)
						frmMACPin.imnKasitsuki(1).Visible = False
						IPOS(ikno + 1) = 1
					Case 2, 3, 4
						frmMACPin.imnKasitsuki(0).Visible = True
						frmMACPin.imnKasitsuki(0).text = Strf_.strform(value(ikno + 1), 4, 1)
						frmMACPin.imnKasitsuki(1).Visible = True
						frmMACPin.imnKasitsuki(1).text = Strf_.strform(value(ikno + 2), 5, 2)
						IPOS(ikno + 1) = 1
						IPOS(ikno + 2) = 1
				End Select
				
		End Select
	End Sub
	
End Module
