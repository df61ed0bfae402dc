' Runs the "simple calculation" dialog for indoor conditions, lays out the room-input form, and
' switches the IME for each of its spread grids. cmdHelpSitunai_Click sends the two rows of the
' indoor-condition grid to frmCalcH and shows it modally. If the dialog returns values, they are
' written back into the grid as one tab/CR-separated block, and PVTKOUSINFlag is set through
' enabledControlKOUSIN. Resize_Renamed fits the form to the MDI client and centers the controls,
' with a minimum size. The grid event handlers set ImeMode on focus, on cell leave and on edit
' start/end, so that the grid and its editing control agree.
Imports System.Math
Imports FarPoint.Win.Spread
Imports FarPoint.Win
Imports FarPoint.Win.Spread.CellType


Partial Friend Class frmInpRoom
    Inherits System.Windows.Forms.Form

    '********************************************************************************
    ' 処理概要   : 室内条件の「簡易計算」ボタン押下処理
    ' 関 数 名   : cmdHelpSitunai_Click
    ' 返 り 値   : 
    ' 引    数   : 
    ' 処理説明   : 
    '             
    '********************************************************************************
    Private Sub cmdHelpSitunai_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHelpSitunai.Click

        ' Collects the returned values as one block of text, with tabs between cells and a
        ' carriage return between rows, for setSPDClip.
        Dim temp1 As String

        Dim WSNO As Single
        Dim Mi2 As Single
        Dim Tc As Single
        Dim Gs0 As Short
        Dim Mck As Single
        Dim Mf2 As Single
        Dim Kb As Single
        Dim kg As Single
        Dim Tg As Single
        Dim KB0 As Short
        Dim KF2 As Single
        Dim Kc As Single

        ' Any runtime error jumps to ErrorHandler, which resumes the grid layout and writes a
        ' traceback instead of raising the error.
        On Error GoTo ErrorHandler
        GBLDebugTrace.ZZStart("frmInpRoom.cmdHelpSitunai_Click")

        ' frmCalcH is hidden and its gbIsExecActivated flag is cleared before it is filled and
        ' shown again.
        frmCalcH.Hide()

        frmCalcH.gbIsExecActivated = False

        ' Sends the eight cells of rows 0 and 1, columns 0 to 3, through Val. Empty or non-numeric
        ' text therefore arrives as 0, and text such as "12.5abc" arrives as 12.5.
        Call frmCalcH.SetEndStatus(Val(spdInpSitsnai_Sheet1.Cells(0, 0).Text), Val(spdInpSitsnai_Sheet1.Cells(0, 1).Text), Val(spdInpSitsnai_Sheet1.Cells(0, 2).Text), Val(spdInpSitsnai_Sheet1.Cells(0, 3).Text), Val(spdInpSitsnai_Sheet1.Cells(1, 0).Text), Val(spdInpSitsnai_Sheet1.Cells(1, 1).Text), Val(spdInpSitsnai_Sheet1.Cells(1, 2).Text), Val(spdInpSitsnai_Sheet1.Cells(1, 3).Text))
        ' callFrom becomes 0 when Gbl_SOLDEVO_Bukken.flag is 1, and 1 for any other flag value. It
        ' is set after SetEndStatus and before FormLoad runs.
        frmCalcH.callFrom = CInt(IIf(Gbl_SOLDEVO_Bukken.flag = 1, 0, 1)) '"00-04-11 add
        Call frmCalcH.FormLoad()

        Call CenterPositionView(frmCalcH, frmACE)


        ' ShowDialog blocks until frmCalcH closes, so GetEndStatus below reads the state the
        ' dialog ended with.
        Call frmCalcH.ShowDialog()

        'IF 簡易計算データが返ってきたときに値を取りに行く
        If frmCalcH.GetEndStatus(WSNO, Mi2, Tc, Gs0, Mck, Mf2, Kb, kg, Tg, KB0, KF2, Kc) = True Then
            ' Layout is suspended while the whole block is pasted, so the grid redraws once rather
            ' than once per cell.
            spdInpSitsnai.SuspendLayout()

            ' Row 0 receives WSNO, Gs0, Mck, Mf2, Mi2 in that order, and row 1 receives Kb, KB0,
            ' KF2, Kc, kg. This order differs from the argument order of GetEndStatus, so keep
            ' both in step when changing either.
            temp1 = strform(WSNO, 5, 1)
            temp1 = temp1 & vbTab & strform(Gs0, 2, 0)
            temp1 = temp1 & vbTab & strform(Mck, 5, 1)
            temp1 = temp1 & vbTab & strform(Mf2, 6, 4)
            temp1 = temp1 & vbTab & strform(Mi2, 5, 1)
            temp1 = temp1 & vbCr & strform(Kb, 5, 1)
            temp1 = temp1 & vbTab & strform(KB0, 2, 0)
            temp1 = temp1 & vbTab & strform(KF2, 5, 1)
            temp1 = temp1 & vbTab & strform(Kc, 6, 4)
            temp1 = temp1 & vbTab & strform(kg, 5, 1)

            ' The text built above has 2 rows of 5 values, which matches the 2 and 5 passed here,
            ' anchored at row 0, column 0.
            Call setSPDClip(spdInpSitsnai_Sheet1, 0, 0, 2, 5, temp1)

            spdInpSitsnai.ResumeLayout()
            ' 断熱仕様が変りました。
            Call enabledControlKOUSIN(False)
        End If

        frmCalcH.Close()
        Exit Sub
ErrorHandler:
        ' ResumeLayout also runs for errors raised before SuspendLayout, so the grid is never left
        ' suspended by this method.
        spdInpSitsnai.ResumeLayout()

        'エラー時の処理
        Call GBLDebugTrace.TraceBack()
    End Sub

    '********************************************************************************
    ' 処理概要   : 構造、仕様ラジオボタンはアクセス不可にする
    ' 関 数 名   : enabledControlKOUSIN
    ' 返 り 値   : 
    ' 引    数   : 
    ' 処理説明   : 
    '             
    '********************************************************************************
    Private Sub enabledControlKOUSIN(ByRef ControlFlag As Boolean)
        ' PVTKOUSINFlag always ends as the opposite of ControlFlag. ControlFlag is passed ByRef
        ' but is not modified here.
        With GBLDebugTrace
            .ZZEnt("frmInpRoom.enabledControlKOUSIN")
            If ControlFlag = True Then
                PVTKOUSINFlag = False
            Else
                PVTKOUSINFlag = True
            End If
            .ZZExit("frmInpRoom.enabledControlKOUSIN")
        End With

    End Sub

    ''' <summary>
    ''' Fits the form to the MDI client area, then centers one vertical stack: spdInpKihon with the
    ''' room buttons on its row, then tabRoomData, then the OK/Cancel row. All gaps are design
    ''' pixels scaled by GBL_DPIFactorX and GBL_DPIFactorY.
    ''' </summary>
    Public Sub Resize_Renamed()

        Dim BaseX As Integer
        Dim BaseY As Integer
        Dim X As Integer
        Dim Y As Integer

        Dim ClientWidth As Integer
        Dim ClientHeight As Integer

        On Error GoTo ErrorHandler
        With GBLDebugTrace
            .ZZEnt("frmInpRoom.Resize")
            ' Nothing is moved while the form is still initializing.
            If IsInitializing Then Exit Sub

            ' Minimize の場合は Resize を処理しない
            If WindowState = FormWindowState.Minimized Then
                With GBLDebugTrace
                    .ZZExit("frmInpRoom.Resize")
                End With

                Exit Sub
            End If


            ' クライアント領域を MDI 親と同じにする
            Me.SetBounds(0, 0, frmACE.GetMdiClient.ClientRectangle.Width, frmACE.GetMdiClient.ClientRectangle.Height)

            ' フォーム幅と高さを取得する
            ClientWidth = ClientRectangle.Width
            ' Below 594 by 357 (scaled), the layout is computed as if the area were that size.
            ' Controls may then extend past the visible edge instead of overlapping.
            If ClientWidth < 594 * GBL_DPIFactorX Then
                ClientWidth = 594 * GBL_DPIFactorX
            End If

            ClientHeight = ClientRectangle.Height
            If ClientHeight < 357 * GBL_DPIFactorY Then
                ClientHeight = 357 * GBL_DPIFactorY
            End If

            ' コントロール退避
            cmdPrevRoom.Visible = False    '"前の室へボタン
            cmdNextRoom.Visible = False    '"次の室へボタン
            cmdNewRoom.Visible = False    '"新しい室ボタン
            cmdCANCEL.Visible = False    '"キャンセルボタン
            cmdOK.Visible = False    '"確定ボタン

            ' タブコントロール配置場所を計算する

            '室指定タブコントロール位置計算

            BaseX = (ClientWidth - tabRoomData.Width) / 2
            ' BaseY first centers the full stack height: the grid, a 2-unit gap, the tab, another
            ' gap, and the button row. For example, with client height 600, grid 30, tab 400,
            ' button 30 and factor 1, the result is (600-30-2-400-2-30)/2 = 68. The assignment to
            ' Integer rounds any .5 result to the nearest even number.
            BaseY = (ClientHeight - spdInpKihon.Height - 2 * GBL_DPIFactorY - tabRoomData.Height - 2 * GBL_DPIFactorY - cmdOK.Height) / 2

            ' Moves BaseY down from the stack top to the tab's top. In the example above, 68+30+2
            ' = 100.
            BaseY = BaseY + spdInpKihon.Height + 2 * GBL_DPIFactorY
            ' 室指定タブコントロールを移動
            tabRoomData.SetBounds(BaseX, BaseY, 0, 0, BoundsSpecified.X Or BoundsSpecified.Y)

            ' スプレッドコントロール位置計算
            Y = BaseY - 2 * GBL_DPIFactorY - spdInpKihon.Height
            ' The grid sits directly above the tab, indented 2 units from the tab's left edge.
            X = BaseX + 2 * GBL_DPIFactorX
            ' スプレッドコントロールを移動
            spdInpKihon.SetBounds(X, Y, 0, 0, BoundsSpecified.X Or BoundsSpecified.Y)

            ' 室指定ボタン左端計算
            X = BaseX + tabRoomData.Width - cmdNewRoom.Width

            ' 室指定ボタン移動
            cmdNewRoom.SetBounds(X, Y, 0, 0, BoundsSpecified.X Or BoundsSpecified.Y)

            X = X - 2 * GBL_DPIFactorX - cmdNextRoom.Width

            cmdNextRoom.SetBounds(X, Y, 0, 0, BoundsSpecified.X Or BoundsSpecified.Y)

            X = X - 2 * GBL_DPIFactorX - cmdPrevRoom.Width

            cmdPrevRoom.SetBounds(X, Y, 0, 0, BoundsSpecified.X Or BoundsSpecified.Y)

            ' The OK/Cancel row starts 2 units below the tab's bottom edge.
            Y = BaseY + tabRoomData.Height + 2 * GBL_DPIFactorY

            cmdCANCEL.SetBounds(BaseX + tabRoomData.Width - 8 * GBL_DPIFactorX - cmdCANCEL.Width, Y, 0, 0, BoundsSpecified.X Or BoundsSpecified.Y)

            ' cmdOK is placed relative to cmdCANCEL.Left, so cmdCANCEL must be moved first.
            cmdOK.SetBounds(cmdCANCEL.Left() - 8 * GBL_DPIFactorX - cmdOK.Width, Y, 0, 0, BoundsSpecified.X Or BoundsSpecified.Y)

            ' コントロール表示
            cmdPrevRoom.Visible = True    '"前の室へボタン
            cmdNextRoom.Visible = True    '"次の室へボタン
            cmdNewRoom.Visible = True    '"新しい室ボタン
            cmdCANCEL.Visible = True    '"キャンセルボタン
            cmdOK.Visible = True    '"確定ボタン

            GBLDebugTrace.ZZExit("frmInpRoom.Resize")
        End With

        Exit Sub

ErrorHandler:
        'エラー時の処理
        GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' After an edit ends in any column except 0, IME is turned off. For column 0, the IME setting
    ''' is left unchanged.
    ''' </summary>
    Private Sub spdInpGaihi_EditModeOff(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles spdInpGaihi.EditModeOff
        On Error GoTo ErrorHandler

        With GBLDebugTrace
            .ZZEnt("spdInpGaihi_EditModeOff")

            Dim intCol As Integer

            intCol = spdInpGaihi_Sheet1.ActiveColumnIndex

            If intCol <> 0 Then
                ' 仕様(F2等で入力)列以外の場合は、半角英数指定をOFFにする
                Me.spdInpGaihi.ImeMode = Windows.Forms.ImeMode.Off
            End If

            .ZZExit("spdInpGaihi_EditModeOff")
        End With

        Exit Sub
ErrorHandler:
        Call GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' The editing control has its own IME state, so the setting is applied to EditingControl, not
    ''' to the grid.
    ''' </summary>
    Private Sub spdInpGaihi_EditModeOn(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles spdInpGaihi.EditModeOn
        On Error GoTo ErrorHandler

        With GBLDebugTrace
            .ZZEnt("spdInpGaihi_EditModeOn")

            Dim intCol As Integer

            intCol = spdInpGaihi_Sheet1.ActiveColumnIndex

            If intCol <> 0 Then
                ' F2の時項目内容の入力状態になる
                Me.spdInpGaihi.EditingControl.ImeMode = Windows.Forms.ImeMode.Off
            End If

            .ZZExit("spdInpGaihi_EditModeOn")
        End With

        Exit Sub
ErrorHandler:
        Call GBLDebugTrace.TraceBack()
    End Sub

    Private Sub spdInpGaihi_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles spdInpGaihi.GotFocus
        ' 項目名の場合はIMEOFFにする
        If spdInpGaihi_Sheet1.ActiveColumnIndex <> 0 Then
            ' Same column rule as the edit-mode handlers, applied when the grid gains focus.
            Me.spdInpGaihi.ImeMode = Windows.Forms.ImeMode.Off
        End If
    End Sub

    Private Sub spdInpGaihi_LeaveCell(ByVal sender As System.Object, ByVal eventArgs As FarPoint.Win.Spread.LeaveCellEventArgs) Handles spdInpGaihi.LeaveCell
        On Error GoTo ErrorHandler

        With GBLDebugTrace
            .ZZEnt("spdInpGaihi_LeaveCell")

            ' NewColumn is the cell being entered, so the IME is set for the destination column,
            ' not the column being left.
            If eventArgs.NewColumn <> 0 Then
                ' 仕様列以外の場合IME半角英数をOFFにする
                Me.spdInpGaihi.ImeMode = Windows.Forms.ImeMode.Off
            End If

            .ZZExit("spdInpGaihi_LeaveCell")
        End With

        Exit Sub

ErrorHandler:
        Call GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' For spdInpJintai every column gets IME off, with no column exception.
    ''' </summary>
    Private Sub spdInpJintai_EditModeOff(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles spdInpJintai.EditModeOff
        On Error GoTo ErrorHandler

        With GBLDebugTrace
            .ZZEnt("spdInpJintai_EditModeOff")

            ' EditModeOFF時にIMEOFFにする
            Me.spdInpJintai.ImeMode = Windows.Forms.ImeMode.Off
            .ZZExit("spdInpJintai_EditModeOff")
        End With

        Exit Sub
ErrorHandler:
        Call GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' As for the other grids, the setting is applied to the editing control itself.
    ''' </summary>
    Private Sub spdInpJintai_EditModeOn(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles spdInpJintai.EditModeOn
        On Error GoTo ErrorHandler

        With GBLDebugTrace
            .ZZEnt("spdInpJintai_EditModeOn")

            ' EditModeON時にIMEオフにする
            Me.spdInpJintai.EditingControl.ImeMode = Windows.Forms.ImeMode.Off
            .ZZExit("spdInpJintai_EditModeOn")
        End With

        Exit Sub
ErrorHandler:
        Call GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' Every column of this grid gets IME off when it gains focus.
    ''' </summary>
    Private Sub spdInpJintai_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles spdInpJintai.GotFocus
        Me.spdInpJintai.ImeMode = Windows.Forms.ImeMode.Off
    End Sub

    ''' <summary>
    ''' IME is set off on every cell move, whatever the destination column.
    ''' </summary>
    Private Sub spdInpJintai_LeaveCell(ByVal sender As System.Object, ByVal eventArgs As FarPoint.Win.Spread.LeaveCellEventArgs) Handles spdInpJintai.LeaveCell
        On Error GoTo ErrorHandler

        With GBLDebugTrace
            .ZZEnt("spdInpJintai_LeaveCell")

            Me.spdInpJintai.ImeMode = Windows.Forms.ImeMode.Off
            .ZZExit("spdInpJintai_LeaveCell")
        End With

        Exit Sub
ErrorHandler:
        Call GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' Column 3 gets IME on, column 0 keeps its current setting, and every other column gets IME
    ''' off.
    ''' </summary>
    Private Sub spdInpKihon_EditModeOff(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles spdInpKihon.EditModeOff
        On Error GoTo ErrorHandler

        With GBLDebugTrace
            .ZZEnt("spdInpKihon_EditModeOff")

            Dim intCol As Integer

            intCol = spdInpKihon_Sheet1.ActiveColumnIndex

            ' 備考以外の場合は、IMEOFFにする
            If intCol <> 0 And intCol <> 3 Then
                Me.spdInpKihon.ImeMode = Windows.Forms.ImeMode.Off
            ElseIf intCol = 3 Then

                ' 備考の場合は全角入力を許可する
                Me.spdInpKihon.ImeMode = Windows.Forms.ImeMode.On
            End If
            .ZZExit("spdInpKihon_EditModeOff")
        End With

        Exit Sub
ErrorHandler:
        Call GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' Applies the same three-way column rule to the editing control when editing starts.
    ''' </summary>
    Private Sub spdInpKihon_EditModeOn(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles spdInpKihon.EditModeOn
        On Error GoTo ErrorHandler

        With GBLDebugTrace
            .ZZEnt("spdInpKihon_EditModeOn")

            Dim intCol As Integer

            intCol = spdInpKihon_Sheet1.ActiveColumnIndex

            ' 備考以外の場合は、IMEOFFにする
            If intCol <> 0 And intCol <> 3 Then
                Me.spdInpKihon.EditingControl.ImeMode = Windows.Forms.ImeMode.Off
            ElseIf intCol = 3 Then

                ' 備考の場合は全角入力を許可する
                Me.spdInpKihon.EditingControl.ImeMode = Windows.Forms.ImeMode.On
            End If
            .ZZExit("spdInpKihon_EditModeOn")
        End With

        Exit Sub
ErrorHandler:
        Call GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' Applies the same column rule when the grid gains focus.
    ''' </summary>
    Private Sub spdInpKihon_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles spdInpKihon.GotFocus
        ' 項目名の場合はIMEOFFにする
        If spdInpKihon_Sheet1.ActiveColumnIndex <> 0 And spdInpKihon_Sheet1.ActiveColumnIndex <> 3 Then
            Me.spdInpKihon.ImeMode = Windows.Forms.ImeMode.Off
        ElseIf spdInpKihon_Sheet1.ActiveColumnIndex = 3 Then
            Me.spdInpKihon.ImeMode = Windows.Forms.ImeMode.On
        End If
    End Sub

    Private Sub spdInpKihon_LeaveCell(ByVal sender As System.Object, ByVal eventArgs As FarPoint.Win.Spread.LeaveCellEventArgs) Handles spdInpKihon.LeaveCell
        On Error GoTo ErrorHandler

        With GBLDebugTrace
            .ZZEnt("spdInpKihon_LeaveCell")

            ' Decides by the destination column, so entering column 3 turns the IME on before
            ' typing starts.
            If eventArgs.NewColumn <> 0 And eventArgs.NewColumn <> 3 Then
                Me.spdInpKihon.ImeMode = Windows.Forms.ImeMode.Off
            ElseIf eventArgs.NewColumn = 3 Then
                ' 室用途列の場合はIMEをオンにする
                Me.spdInpKihon.ImeMode = Windows.Forms.ImeMode.On
            End If
            .ZZExit("spdInpKihon_LeaveCell")
        End With

        Exit Sub

ErrorHandler:
        Call GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' Only column 3 passes the key to gSpdPreviewKeyDownForIME. Key presses in every other column
    ''' are ignored here.
    ''' </summary>
    Private Sub spdInpKihon_PreviewKeyDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles spdInpKihon.PreviewKeyDown

        On Error GoTo ErrorHandler

        With GBLDebugTrace
            .ZZStart("spdInpKihon_PreviewKeyDown")
            If spdInpKihon_Sheet1.ActiveColumnIndex = 3 Then
                gSpdPreviewKeyDownForIME(sender, e)
            End If


        End With

        Exit Sub

ErrorHandler:

        Call GBLDebugTrace.TraceBack()
        Exit Sub

    End Sub


    ''' <summary>
    ''' For spdInpSitsnai every column gets IME off, with no column exception.
    ''' </summary>
    Private Sub spdInpSitsnai_EditModeOff(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles spdInpSitsnai.EditModeOff
        On Error GoTo ErrorHandler

        With GBLDebugTrace
            .ZZEnt("spdInpSitsnai_EditModeOff")
            ' EditModeON時にIME半角英数をOFFにする
            Me.spdInpSitsnai.ImeMode = Windows.Forms.ImeMode.Off
            .ZZExit("spdInpSitsnai_EditModeOff")
        End With

        Exit Sub
ErrorHandler:
        Call GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' The setting is applied to the editing control, which has its own IME state.
    ''' </summary>
    Private Sub spdInpSitsnai_EditModeOn(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles spdInpSitsnai.EditModeOn
        On Error GoTo ErrorHandler

        With GBLDebugTrace
            .ZZEnt("spdInpSitsnai_EditModeOn")
            ' EditModeON時にIME半角英数をOFFにする
            Me.spdInpSitsnai.EditingControl.ImeMode = Windows.Forms.ImeMode.Off
            .ZZExit("spdInpSitsnai_EditModeOn")
        End With

        Exit Sub
ErrorHandler:
        Call GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' Every column of this grid gets IME off when it gains focus.
    ''' </summary>
    Private Sub spdInpSitsnai_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles spdInpSitsnai.GotFocus
        Me.spdInpSitsnai.ImeMode = Windows.Forms.ImeMode.Off
    End Sub

    ''' <summary>
    ''' IME is set off on every cell move, whatever the destination column.
    ''' </summary>
    Private Sub spdInpSitsnai_LeaveCell(ByVal sender As System.Object, ByVal eventArgs As FarPoint.Win.Spread.LeaveCellEventArgs) Handles spdInpSitsnai.LeaveCell
        On Error GoTo ErrorHandler

        With GBLDebugTrace
            .ZZEnt("spdInpSitsnai_LeaveCell")
            ' IME半角英数をOFFにする
            Me.spdInpSitsnai.ImeMode = Windows.Forms.ImeMode.Off
            .ZZExit("spdInpSitsnai_LeaveCell")
        End With

        Exit Sub

ErrorHandler:
        Call GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' For spdSukimaWinter every column gets IME off, on edit end as well as the other events
    ''' below.
    ''' </summary>
    Private Sub spdSukimaWinter_EditModeOff(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles spdSukimaWinter.EditModeOff
        On Error GoTo ErrorHandler

        With GBLDebugTrace
            .ZZEnt("spdSukimaWinter_EditModeOff")
            Me.spdSukimaWinter.ImeMode = Windows.Forms.ImeMode.Off
            .ZZExit("spdSukimaWinter_EditModeOff")
        End With

        Exit Sub
ErrorHandler:
        Call GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' The setting is applied to the editing control when editing starts.
    ''' </summary>
    Private Sub spdSukimaWinter_EditModeOn(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles spdSukimaWinter.EditModeOn
        On Error GoTo ErrorHandler

        With GBLDebugTrace
            .ZZEnt("spdSukimaWinter_EditModeOn")

            Me.spdSukimaWinter.EditingControl.ImeMode = Windows.Forms.ImeMode.Off
            .ZZExit("spdSukimaWinter_EditModeOn")
        End With

        Exit Sub
ErrorHandler:
        Call GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' Every column of this grid gets IME off when it gains focus.
    ''' </summary>
    Private Sub spdSukimaWinter_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles spdSukimaWinter.GotFocus
        Me.spdSukimaWinter.ImeMode = Windows.Forms.ImeMode.Off
    End Sub

    ''' <summary>
    ''' IME is set off on every cell move, whatever the destination column.
    ''' </summary>
    Private Sub spdSukimaWinter_LeaveCell(ByVal sender As System.Object, ByVal eventArgs As FarPoint.Win.Spread.LeaveCellEventArgs) Handles spdSukimaWinter.LeaveCell
        On Error GoTo ErrorHandler

        With GBLDebugTrace
            .ZZEnt("spdSukimaWinter_LeaveCell")

            Me.spdSukimaWinter.ImeMode = Windows.Forms.ImeMode.Off
            .ZZExit("spdSukimaWinter_LeaveCell")
        End With

        Exit Sub

ErrorHandler:
        Call GBLDebugTrace.TraceBack()
    End Sub
End Class
