' Fills the input controls on frmMACPin from an ACPInformRec, either for every item (ikno = 0) or
' for one item number. For a full refresh it first calls WCPSDisp or AHPSDisp according to itype,
' then SetGD fills RSU, and KeyInCheck validates the data; a negative result from KeyInCheck stops
' the refresh and becomes the return value. Each item is then drawn in two passes inside one loop.
' The first pass runs for every IDSP value, and the second runs only when IDSP is 2 or 4. After
' the loop, controls are hidden or disabled by itype and calculation mode.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Module AceMPDsp

    ''' <summary>
    ''' Returns 0, or the negative value from KeyInCheck. YK and XK are indexed by item number 1 to
    ''' 21, and IERR(i) gives the error state passed to SetCOLOR for that item.
    ''' </summary>
    Function ACPSDisp(ByRef itype As Short, ByRef IDSP As Short, ByRef ikno As Short, ByRef YK() As Short, ByRef XK() As Short, ByRef ACPDATA As typAcp.ACPInformRec, ByRef ACPSDR As typAcps.ACPSelectDataRec, ByRef IERR() As Short) As Short
        ' Work array handed to SelDisp, indexed 0 to 22 like RSU.
        Dim s(22) As Short
        Dim RSU(22) As Double
        Dim rtn, firstKomoku, lastKomoku, i, ret As Short
        rtn = 0
        GBLDebugTrace.ZZEnt("ACPSDisp")
        ' Cleared while controls are being written. It is set back to 1 only on the normal path,
        ' so an early exit from KeyInCheck leaves it at 0.
        frmMACPin.FrmActivateFlag = 0
        If ikno = 0 Then
            If itype = 1 Then Call WCPSDisp(ACPDATA)
            If itype <> 1 Then Call AHPSDisp(ACPDATA)
        End If

        ' RSU must be filled here because KeyInCheck and every SelDisp call below read it.
        Call SetGD(1, 0, ACPDATA, RSU)
        If ikno = 0 Then
            ' Validation runs only on a full refresh, not when a single item is redrawn.
            ret = KeyInCheck(ikno, RSU, ACPDATA, ACPSDR, IERR)
            If ret < 0 Then
                rtn = ret
                GoTo RTN
            End If
            firstKomoku = 1
            lastKomoku = 21
        Else
            ' Items 14 to 18 redraw through item 13, and items 20 and 21 redraw through item 19.
            ' For example, ikno = 16 runs the loop once with i = 13.
            Select Case ikno
                Case 14 To 18
                    firstKomoku = 13
                    lastKomoku = 13
                Case 20, 21
                    firstKomoku = 19
                    lastKomoku = 19
                Case Else
                    firstKomoku = ikno
                    lastKomoku = ikno
            End Select
        End If
        For i = firstKomoku To lastKomoku

            ' An item with a zero row or column position is not drawn at all.
            If YK(i) = 0 Or XK(i) = 0 Then Continue For

            Select Case i
                Case 1
                    ' The combo index is offset from Kata by 1 when Syurui is 4 and by 2
                    ' otherwise. For example, Kata = 3 with Syurui = 1 selects index 1.
                    frmMACPin.cboKatashiki.SelectedIndex = ACPDATA.Plan.Kata - IIf(ACPDATA.Syurui = 4, 1, 2)
                    Call SelDisp(itype, i, XK, YK, RSU, s, IERR)
                Case 2
                    frmMACPin.lblkataban.Text = ACPDATA.Machine.Kataban
                Case 3
                    frmMACPin.imnWct.text = CStr(ACPDATA.Machine.Wct)
                Case 4
                Case 5
                Case 6
                    If Not (itype = 1) Then
                        frmMACPin.imnCompMotor.text = strform(ACPDATA.Machine.CompreskW, 5, 2)
                    End If
                Case 7
                    If Not (itype = 1) Then
                        frmMACPin.cbocontrol.SelectedIndex = ACPDATA.Machine.CompresCTL - 1
                    End If
                Case 8  '圧縮機位置
                    ' This writes CompresPos back into ACPDATA. Syurui 1 stores 0 without touching
                    ' the label, and any other Syurui leaves the position unchanged.
                    Select Case ACPDATA.Syurui
                        Case 1  'エンジン圧縮機
                            ACPDATA.Machine.CompresPos = 0
                        Case 2, 3  'インバータ圧縮機
                            ACPDATA.Machine.CompresPos = 1
                            frmMACPin.lblCompPlace.Text = COMPPOS(ACPDATA.Machine.CompresPos)
                        Case 4  'GHP ｴﾝｼﾞﾝ付
                            ACPDATA.Machine.CompresPos = 2
                            frmMACPin.lblCompPlace.Text = COMPPOS(ACPDATA.Machine.CompresPos)
                    End Select
                Case 9
                    If Not (itype = 1) Then
                        If itype = 4 Then
                            frmMACPin.imnFanMotor.text = strform(ACPDATA.Plan.VekW, 5, 2)
                        Else
                            frmMACPin.imnFanMotor.text = strform(ACPDATA.Plan.VekW, 5, 2)
                        End If
                        Call SetColor_.SetCOLOR(IERR(i), frmMACPin.imnFanMotor)
                    End If
                Case 10
                    If Not (itype = 1) Then
                        frmMACPin.txtVeQ.text = CStr(ACPDATA.Plan.VeQ)
                        Call SetColor_.SetCOLOR(IERR(i), frmMACPin.txtVeQ)
                    End If
                Case 11
                    If Not (itype = 4) Then
                        ' VeP is shown for Kata 2, and when itype is 4 also for Kata 9 or 10;
                        ' otherwise it is hidden. The colour is set in every case.
                        If ACPDATA.Plan.Kata = 2 Then
                            frmMACPin.imnVeP.text = CStr(ACPDATA.Plan.VeP)
                            frmMACPin.imnVeP.Visible = True
                        Else
                            frmMACPin.imnVeP.Visible = False
                        End If
                    Else
                        If ACPDATA.Plan.Kata = 9 Or ACPDATA.Plan.Kata = 10 Then
                            frmMACPin.imnVeP.text = CStr(ACPDATA.Plan.VeP)
                            frmMACPin.imnVeP.Visible = True
                        Else
                            If ACPDATA.Plan.Kata = 2 Then
                                frmMACPin.imnVeP.text = CStr(ACPDATA.Plan.VeP)
                                frmMACPin.imnVeP.Visible = True
                            Else
                                frmMACPin.imnVeP.Visible = False
                            End If
                        End If
                    End If
                    Call SetColor_.SetCOLOR(IERR(i), frmMACPin.imnVeP)
                Case 12
                    If Not (itype = 1) Then
                        If itype = 4 Then
                            frmMACPin.imnFanOutMotor.text = strform(ACPDATA.Machine.VeOkW, 5, 2)
                        Else
                            frmMACPin.imnFanOutMotor.text = strform(ACPDATA.Machine.VeOkW, 5, 2)
                        End If

                    End If
                Case 13
                    ' Both branches that zero RSU(13) affect the SelDisp call for item 13 in the
                    ' second pass. A KeisanKubun of 2 only disables the combo and does not change
                    ' its visibility.
                    If itype >= 3 Then
                        frmMACPin.cboHeater.Visible = False
                        RSU(13) = 0
                    Else
                        If ACPDATA.Plan.KeisanKubun = 2 Then
                            frmMACPin.cboHeater.Enabled = False
                            RSU(13) = 0
                        Else
                            frmMACPin.cboHeater.Visible = True
                            frmMACPin.cboHeater.SelectedIndex = ACPDATA.Plan.Hojo
                        End If
                    End If
                Case 14
                Case 15
                Case 16
                Case 17
                Case 18
                Case 19
                    ' When itype is 3 or 4 and StSyurui is positive, the index is StSyurui - 1.
                    ' Otherwise it is StSyurui itself; for example, itype 1 with StSyurui 2
                    ' selects index 2.
                    If itype = 4 And ACPDATA.Plan.StSyurui > 0 Then
                        frmMACPin.cboKasitsuki.SelectedIndex = ACPDATA.Plan.StSyurui - 1
                    ElseIf itype = 3 And ACPDATA.Plan.StSyurui > 0 Then
                        frmMACPin.cboKasitsuki.SelectedIndex = ACPDATA.Plan.StSyurui - 1
                    Else
                        frmMACPin.cboKasitsuki.SelectedIndex = ACPDATA.Plan.StSyurui

                    End If
            End Select

            ' Items 4 and 5 are drawn only in this pass. Items 6, 7, 9 and 10 for itype 1 are
            ' drawn here too, because the first pass skips them for itype 1.
            If IDSP = 2 Or IDSP = 4 Then
                Select Case i
                    Case 4
                        frmMACPin.imnWcW.text = CStr(ACPDATA.Machine.WcW)
                    Case 5
                        frmMACPin.imnWcL.text = strform(ACPDATA.Machine.WcL, 4, 1)
                    Case 6
                        If itype = 1 Then
                            frmMACPin.imnCompMotor.text = strform(ACPDATA.Machine.CompreskW, 5, 2)
                        End If
                    Case 7
                        If itype = 1 Then
                            frmMACPin.cbocontrol.SelectedIndex = ACPDATA.Machine.CompresCTL - 1
                        End If
                    Case 8  '圧縮機位置
                        '固定 
                    Case 9
                        If itype = 1 Then
                            frmMACPin.imnFanMotor.text = strform(ACPDATA.Plan.VekW, 5, 2)
                            Call SetColor_.SetCOLOR(IERR(i), frmMACPin.imnFanMotor)
                        End If
                    Case 10
                        If itype = 1 Then
                            frmMACPin.txtVeQ.text = CStr(ACPDATA.Plan.VeQ)
                            Call SetColor_.SetCOLOR(IERR(i), frmMACPin.txtVeQ)
                        End If

                    Case 11


                    Case 12

                        If (itype = 1) Then

                        End If

                    Case 13, 19
                        ' Items 13 and 19 reach SelDisp only when IDSP is 2 or 4, while item 1
                        ' calls it in the first pass.
                        Call SelDisp(itype, i, XK, YK, RSU, s, IERR)

                    Case 14
                    Case 15
                    Case 16
                    Case 17
                    Case 18

                End Select
            End If

        Next i

        ' This runs after the loop whatever items were drawn, so a single-item refresh for an
        ' itype above 2 also hides the heater controls.
        If itype > 2 Then
            frmMACPin.cboHeater.Visible = False
            frmMACPin.lblPlan(4).Visible = False
            frmMACPin.lblPlan(17).Visible = False
            frmMACPin.lblPlan(18).Visible = False
            frmMACPin.lblHeater2.Visible = False
            frmMACPin.picHeterP(0).Visible = False
            frmMACPin.picHeterP(1).Visible = False
            frmMACPin.picHeterP(2).Visible = False
        End If

        ' Passes this method's name and the calculation mode. Because it runs after the loop, its
        ' enabling changes come after those made above.
        Call gDisableDispByCalc(frmMACPin, System.Reflection.MethodBase.GetCurrentMethod().Name, ACPDATA.Plan.KeisanKubun, -1) ''計算モードに応じた使用不可処理
        ''----- 2015/7/30 エラーポップアップの管理 START xxxxx -----
        frmMACPin.FrmActivateFlag = 1
' The KeyInCheck failure jumps here, which skips the calculation-mode disabling and the flag
' reset.
RTN:
        ''---- 2015/7/30 エラーポップアップの管理 END   xxxxx -----
        ACPSDisp = rtn
        GBLDebugTrace.ZZExit("ACPSDisp " & CStr(rtn))
    End Function

End Module
