' Lets the user adjust the cooling outdoor conditions: four dimensionless daily-variation rates
' (Phai) and two daily temperatures (sDB), from which four outdoor dry-bulb temperatures (ODB) are
' computed. The caller first hands in defaults through SetParam, which stores them in the PVT_
' arrays, computes ODB with Cal_h.Cal_OutDB and paints both spreads. The user then edits spdDB
' (the two temperatures) or spdPHAI (row 0 rates, row 1 ODB), and each change handler clamps,
' recomputes and repaints from those shared arrays. OK or Cancel sets PVT_LastCond and closes,
' after which the caller reads everything back through GetParam.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Friend Class frmCalcODB
Inherits System.Windows.Forms.Form

    '   屋外条件(冷房）

    'NO-L_LastCond          I BOOL          TRUE:条件変更      FALSE:無変更/CANCEL
    'PHAI(0_TO_4)           IO REAL*4       無次元化日変動率
    'ODB(0_TO_4)            IO REAL*4       屋外温度
    'sDB(0_TO_2)            IO REAL*4       日最高、最低温度
	Dim PVT_LastCond As Boolean
	''' <summary>
	''' This form's own code touches only slots 1 to 4, one per spdPHAI column (column index plus
	''' one).
	''' </summary>
	Dim PVT_Phai(4) As Single
	Dim PVT_ODB(4) As Single
	''' <summary>
	''' Slots 1 and 2 map to spdDB columns 0 and 1; spdDB_Change keeps slot 1 strictly below slot 2.
	''' </summary>
	Dim PVT_sDB(2) As Single

    ''' <summary>
    ''' Set after the first DPI rescale so repeated FormLoad calls on the same instance do not scale
    ''' the controls again.
    ''' </summary>
    Private PVTDPIResize As Boolean = False

    ''' <summary>
    ''' Joins the four ODB values, each formatted with one decimal and followed by a tab, and pastes
    ''' the string into row 1 of spdPHAI in one call.
    ''' </summary>
    Private Sub DispODB()
        On Error GoTo ErrorHandler
        GBLDebugTrace.ZZEnt("DispODB")
        '************************************************************************
        '*      処理概略説明:ＯＤＢをスプレッドに出力
        '*
        '*      機能：None
        '*      制限事項：None
        '*      特記事項：None
        '*      作成・修正年月日:1995/XX/XX  ..../..（.）
        '************************************************************************

        Dim OUTWORK As String
        OUTWORK = ""
        For I1 As Short = 1 To 4
            OUTWORK = OUTWORK & Strf_.strform(CObj(PVT_ODB(I1)), 6, 1) & Chr(9)
        Next I1

        AppUtilForDotNet.setSPDClip(spdPHAI_Sheet1, 1, 0, 1, 4, OUTWORK)

        GBLDebugTrace.ZZExit("DispODB")
        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' Same as DispODB but for the rate row (row 0) with three decimals.
    ''' </summary>
    Private Sub DispPhai()
        On Error GoTo ErrorHandler
        GBLDebugTrace.ZZEnt("DispPhai")
        '************************************************************************
        '*      処理概略説明:ＰＨＡＩをスプレッドに出力
        '*
        '*      機能：None
        '*      制限事項：None
        '*      特記事項：None
        '*      作成・修正年月日:1995/XX/XX  ..../..（.）
        '************************************************************************
        Dim OUTWORK As String
        OUTWORK = ""
        For I1 As Short = 1 To 4
            ' A rate outside 0..1 is masked with asterisks in the cell; the stored value itself is
            ' left as it is.
            If PVT_Phai(I1) < 0 Or PVT_Phai(I1) > 1 Then
                OUTWORK = OUTWORK & "******" & Chr(9)
            Else
                OUTWORK = OUTWORK & Strf_.strform(CObj(PVT_Phai(I1)), 6, 3) & Chr(9)
            End If
        Next I1

        AppUtilForDotNet.setSPDClip(spdPHAI_Sheet1, 0, 0, 1, 4, OUTWORK)

        GBLDebugTrace.ZZExit("DispPhai")
        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' Copies the stored state into the caller's arrays, which must allow index 4 for a_Phai and
    ''' a_ODB and index 2 for a_sDB; slot 0 of each is not written. There is no error handler here,
    ''' so a too-short array raises to the caller. a_LastCond is True only after a confirmed OK,
    ''' since that is the sole place the flag becomes True.
    ''' </summary>
    Public Overloads Sub GetParam(ByRef a_LastCond As Boolean, ByRef a_Phai() As Single, ByRef a_ODB() As Single, ByRef a_sDB() As Single)
        GBLDebugTrace.ZZEnt("GetParam")
        '大域変数に退避してあるパラメータを
        '呼出元に返す

        a_LastCond = PVT_LastCond
        For I1 As Short = 1 To 4
            a_Phai(I1) = PVT_Phai(I1)
            a_ODB(I1) = PVT_ODB(I1)
        Next I1

        a_sDB(1) = PVT_sDB(1)
        a_sDB(2) = PVT_sDB(2)

        GBLDebugTrace.ZZExit("GetParam")
        Exit Sub
    End Sub

    ''' <summary>
    ''' Until this runs, the PVT_ arrays hold zeros, so the change handlers would compute from zero
    ''' temperatures and rates. It copies the rates and both temperatures, writes the temperatures
    ''' into spdDB and derives ODB itself.
    ''' </summary>
    Public Overloads Sub SetParam(ByRef a_Phai() As Single, ByRef a_ODB() As Single, ByRef a_sDB() As Single)
        Dim Phai(4) As Single
        Dim ODB(4) As Single

        GBLDebugTrace.ZZEnt("SetParam")
        '   ディフォルト値をセットする
        '   無次元化日変動率、日最高日最低温度を受け取りＯＤＢを計算
        '   スプレッドに出力

        For I1 As Short = 1 To 4
            PVT_Phai(I1) = a_Phai(I1)
        Next I1

        PVT_sDB(1) = a_sDB(1)
        PVT_sDB(2) = a_sDB(2)
        spdDB_Sheet1.Cells.Get(0, 0).Text = Strf_.strform(CObj(PVT_sDB(1)), 6, 1)
        spdDB_Sheet1.Cells.Get(0, 1).Text = Strf_.strform(CObj(PVT_sDB(2)), 6, 1)

        ' ODB is computed before both Disp calls so each row is painted from the current arrays;
        ' unlike the change handlers, no clamp to -30..50 is applied here.
        Cal_h.Cal_OutDB(PVT_Phai, PVT_sDB, PVT_ODB)
        Call DispPhai()
        Call DispODB()

        GBLDebugTrace.ZZExit("SetParam")
        Exit Sub
    End Sub

    Private Sub cmdCANCEL_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCANCEL.Click
        ' Only this handler and cmdOK_Click set the flag, so closing the form any other way keeps
        ' its previous value.
        PVT_LastCond = False
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(ByVal EventSender As System.Object, ByVal EventArgs As System.EventArgs) Handles cmdOK.Click

        ' Only Yes closes with the flag set; No leaves the form open with the edits still in
        ' place.
        If MsgBox("夏期設計用屋外条件の乾球温度が変更されますが宜しいですか？", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.Yes Then
            PVT_LastCond = True
            Me.Close()
        End If

    End Sub

    Private Sub cmdRESET_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRESET.Click

        If MsgBox("無次元化日変動率を初期値に戻します。よろしいですか？", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, Text) = MsgBoxResult.No Then Exit Sub

        ' Restores the four default rates; ODB is then recomputed from the current temperatures,
        ' which are not reset.
        PVT_Phai(1) = 0.556
        PVT_Phai(2) = 0.921
        PVT_Phai(3) = 0.988
        PVT_Phai(4) = 0.876

        Cal_h.Cal_OutDB(PVT_Phai, PVT_sDB, PVT_ODB)
        Call DispPhai()
        Call DispODB()

    End Sub

    Public Sub FormLoad()
        ' Guard so the DPI rescale runs once per form instance.
        If Me.PVTDPIResize = False Then
            DPIUtil.AllResizeByDPI(Me, True)
            Me.PVTDPIResize = True
        End If
        '   初期位置を設定

        AppUtilForDotNet.CenterPositionView(Me, My.Forms.frmACE)

        AppUtilForDotNet.setSPDDefaultCursor(spdDB)
        AppUtilForDotNet.setSPDDefaultCursor(spdPHAI)

        AppUtilForDotNet.setSPDInputMap(spdDB)
        AppUtilForDotNet.setSPDInputMap(spdPHAI)

        AppUtilForDotNet.setSPDInputMapReturn(spdDB)
        AppUtilForDotNet.setSPDInputMapReturn(spdPHAI)

        AppUtilForDotNet.spdInitFor5_0J(Me, Name)

        spdDB.RetainSelectionBlock = False
        spdPHAI.RetainSelectionBlock = False

    End Sub

    ''' <summary>
    ''' Reads the edited temperature, clamps it, keeps the pair ordered, rewrites both cells,
    ''' recomputes ODB and repaints both spdPHAI rows.
    ''' </summary>
    Private Sub spdDB_Change(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.ChangeEventArgs) Handles spdDB.Change

        Dim OUTWORK As String
        Dim HANTEI As Single
        Dim OverODB As Short

        '当項目データ変更
        On Error GoTo ErrorHandler
        GBLDebugTrace.ZZStart("frmCalcODB.spdDB_Change")

        OUTWORK = spdDB_Sheet1.Cells(e.Row, e.Column).Text
        HANTEI = CSng(Strf_.ChgVal(OUTWORK))

        ' Round.AROUND with factor 10 here; spdPHAI_Change pairs factor 10 with one-decimal text
        ' and factor 1000 with three-decimal text.
        HANTEI = Round.AROUND(HANTEI, 10)

        ' Column 0 is clamped to 9.9..49.9 and column 1 to 10..50, so column 0 can always sit 0.1
        ' below column 1: column 1 at its minimum 10 gives 9.9, still inside column 0's range.
        Select Case e.Column + 1
            Case 1
                If HANTEI < 9.9 Then HANTEI = 9.9
                If HANTEI > 49.9 Then HANTEI = 49.9
            Case 2
                If HANTEI < 10 Then HANTEI = 10
                If HANTEI > 50 Then HANTEI = 50
        End Select

        ' After storing, slot 1 is pushed to 0.1 below slot 2 whenever it is not already lower,
        ' whichever cell was edited: with slot 2 at 30, typing 35 in column 0 gives 29.9; with
        ' slot 1 at 25, typing 20 in column 1 keeps 20 and moves slot 1 to 19.9.
        PVT_sDB(e.Column + 1) = HANTEI
        '数据不整合
        If PVT_sDB(1) >= PVT_sDB(2) Then PVT_sDB(1) = PVT_sDB(2) - 0.1

        ' Both cells are rewritten because the ordering step may have changed the cell that was
        ' not edited.
        spdDB_Sheet1.Cells.Get(0, 0).Text = Strf_.strform(CObj(PVT_sDB(1)), 6, 1)
        spdDB_Sheet1.Cells.Get(0, 1).Text = Strf_.strform(CObj(PVT_sDB(2)), 6, 1)

        Cal_h.Cal_OutDB(PVT_Phai, PVT_sDB, PVT_ODB)

        ' Each computed ODB is clamped to -30..50 and clamped slots are counted, e.g. a computed
        ' 52.3 becomes 50 and counts one; only when the count is nonzero is Recal_OutDB run on the
        ' clamped values before both rows are repainted.
        OverODB = 0
        For I1 As Short = 1 To 4
            If PVT_ODB(I1) < -30 Then

                PVT_ODB(I1) = -30
                OverODB = OverODB + 1

            End If
            If PVT_ODB(I1) > 50 Then

                PVT_ODB(I1) = 50
                OverODB = OverODB + 1

            End If
        Next I1
        If OverODB <> 0 Then
            Cal_h.Recal_OutDB(PVT_Phai, PVT_sDB, PVT_ODB)
        End If
        Call DispODB()
        Call DispPhai()

        GBLDebugTrace.ZZExit("frmCalcODB.spdDB_Change")
        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' IME is forced off at edit end, edit start, focus and cell leave, so typed digits go straight
    ''' into these numeric cells.
    ''' </summary>
    Private Sub spdDB_EditModeOff(ByVal sender As Object, ByVal eventArgs As System.EventArgs) Handles spdDB.EditModeOff
        On Error GoTo ErrorHandler
        GBLDebugTrace.ZZStart("frmCalcODB.spdDB_EditModeOff")

        spdDB.ImeMode = System.Windows.Forms.ImeMode.Off

        GBLDebugTrace.ZZExit("frmCalcODB.spdDB_EditModeOff")
        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()
    End Sub

    Private Sub spdDB_EditModeOn(ByVal sender As Object, ByVal eventArgs As System.EventArgs) Handles spdDB.EditModeOn
        Dim EditingControl As Control

        On Error GoTo ErrorHandler
        '  DynamicCastメソッドはERRを起こすことがあるのでON ERROR文を追加

        GBLDebugTrace.ZZStart("frmCalcODB.spdDB_EditModeOn")

        ' The editing control is separate from the spread itself, so its own IME setting is turned
        ' off as well.
        EditingControl = spdDB.EditingControl
        EditingControl.ImeMode = System.Windows.Forms.ImeMode.Off

        GBLDebugTrace.ZZExit("frmCalcODB.spdDB_EditModeOn")
        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()

    End Sub

    Private Sub spdDB_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles spdDB.GotFocus

        '  スプレッドがフォーカスを受けたときの処理。
        On Error GoTo ErrorHandler
        GBLDebugTrace.ZZStart("frmCalcODB.spdDB_GotFocus")

        spdDB.ImeMode = System.Windows.Forms.ImeMode.Off

        GBLDebugTrace.ZZExit("frmCalcODB.spdDB_GotFocus")
        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()

    End Sub

    Private Sub spdDB_LeaveCell(ByVal sender As Object, ByVal eventArgs As FarPoint.Win.Spread.LeaveCellEventArgs) Handles spdDB.LeaveCell

        On Error GoTo ErrorHandler
        GBLDebugTrace.ZZStart("frmCalcODB.spdDB_LeaveCell")

        spdDB.ImeMode = System.Windows.Forms.ImeMode.Off

        GBLDebugTrace.ZZExit("frmCalcODB.spdDB_LeaveCell")
        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' Row 0 edits a rate and row 1 a temperature; in both cases the typed value is clamped,
    ''' rounded, formatted and parsed back, so the stored number equals the text written into the
    ''' cell.
    ''' </summary>
    Private Sub spdPHAI_Change(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.ChangeEventArgs) Handles spdPHAI.Change

        Dim OUTWORK As String
        Dim HANTEI As Single
        Dim OverODB As Short

        '当項目データ変更
        On Error GoTo ErrorHandler
        GBLDebugTrace.ZZStart("frmCalcODB.spdPHAI_Change")

        OUTWORK = spdPHAI_Sheet1.Cells(e.Row, e.Column).Text
        HANTEI = CSng(Strf_.ChgVal(OUTWORK))

        Select Case e.Row + 1

            Case 1 'PHAI
                If HANTEI < 0 Then HANTEI = 0
                If HANTEI > 1 Then HANTEI = 1
                HANTEI = Round.AROUND(HANTEI, 1000)
                OUTWORK = Strf_.strform(CObj(HANTEI), 6, 3)
                HANTEI = CSng(OUTWORK)

                spdPHAI_Sheet1.Cells(e.Row, e.Column).Text = OUTWORK

                ' The rate for this column is stored before ODB is recomputed, so Cal_OutDB works
                ' from the edited value together with the current temperatures.
                PVT_Phai(e.Column + 1) = HANTEI
                Cal_h.Cal_OutDB(PVT_Phai, PVT_sDB, PVT_ODB)

                OverODB = 0
                For I1 As Short = 1 To 4
                    If PVT_ODB(I1) < -30 Then

                        PVT_ODB(I1) = -30
                        OverODB = OverODB + 1

                    End If
                    If PVT_ODB(I1) > 50 Then

                        PVT_ODB(I1) = 50
                        OverODB = OverODB + 1

                    End If
                Next I1

                ' The rate row is repainted only when some ODB was clamped and Recal_OutDB ran;
                ' otherwise only the edited rate changed, and its cell was already rewritten
                ' above.
                If OverODB <> 0 Then
                    Cal_h.Recal_OutDB(PVT_Phai, PVT_sDB, PVT_ODB)
                    Call DispPhai()
                End If
                Call DispODB()

            ' A typed temperature, limited to -30..50, replaces the computed one for that column;
            ' Recal_OutDB then works from the edited ODB, and only the rate row is repainted
            ' because the edited cell already shows its value.
            Case 2  'ODB
                If HANTEI < -30 Then HANTEI = -30
                If HANTEI > 50 Then HANTEI = 50
                HANTEI = Round.AROUND(HANTEI, 10)
                OUTWORK = Strf_.strform(CObj(HANTEI), 6, 1)
                HANTEI = CSng(OUTWORK)

                spdPHAI_Sheet1.Cells(e.Row, e.Column).Text = OUTWORK

                PVT_ODB(e.Column + 1) = HANTEI
                Cal_h.Recal_OutDB(PVT_Phai, PVT_sDB, PVT_ODB)

                Call DispPhai()
        End Select

        GBLDebugTrace.ZZExit("frmCalcODB.spdPHAI_Change")
        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()
    End Sub

    Private Sub spdPHAI_EditModeOff(ByVal sender As Object, ByVal eventArgs As System.EventArgs) Handles spdPHAI.EditModeOff

        On Error GoTo ErrorHandler
        GBLDebugTrace.ZZStart("frmCalcODB.spdPHAI_EditModeOff")

        spdPHAI.ImeMode = System.Windows.Forms.ImeMode.Off

        GBLDebugTrace.ZZExit("frmCalcODB.spdPHAI_EditModeOff")
        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()
    End Sub

    Private Sub spdPHAI_EditModeOn(ByVal sender As Object, ByVal eventArgs As System.EventArgs) Handles spdPHAI.EditModeOn
        Dim EditingControl As Control

        On Error GoTo ErrorHandler
        '  DynamicCastメソッドはERRを起こすことがあるのでON ERROR文を追加

        GBLDebugTrace.ZZStart("frmCalcODB.spdPHAI_EditModeOn")

        EditingControl = spdPHAI.EditingControl
        EditingControl.ImeMode = System.Windows.Forms.ImeMode.Off

        GBLDebugTrace.ZZExit("frmCalcODB.spdPHAI_EditModeOn")
        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()

    End Sub

    ''' <summary>
    ''' Same IME reset as the spdDB handlers, applied to the rate and temperature grid.
    ''' </summary>
    Private Sub spdPHAI_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles spdPHAI.GotFocus
        '  スプレッドがフォーカスを受けたときの処理。
        On Error GoTo ErrorHandler
        GBLDebugTrace.ZZStart("frmCalcODB.spdPHAI_GotFocus")

        spdPHAI.ImeMode = System.Windows.Forms.ImeMode.Off

        GBLDebugTrace.ZZExit("frmCalcODB.spdPHAI_GotFocus")
        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()

    End Sub

    Private Sub spdPHAI_LeaveCell(ByVal sender As Object, ByVal eventArgs As FarPoint.Win.Spread.LeaveCellEventArgs) Handles spdPHAI.LeaveCell
        On Error GoTo ErrorHandler
        GBLDebugTrace.ZZStart("frmCalcODB.spdPHAI_LeaveCell")

        spdPHAI.ImeMode = System.Windows.Forms.ImeMode.Off

        GBLDebugTrace.ZZExit("frmCalcODB.spdPHAI_LeaveCell")
        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()
    End Sub

End Class
