Option Strict Off
Option Explicit On
Imports ACE_R3.VBExtention
Imports ACE_R3.projMain
Imports FarPoint.Win.Spread

Imports VB = Microsoft.VisualBasic
Imports System.Runtime.InteropServices
''' <summary>
''' Edits working copies of the shared room and unit records. They are written back only from
''' cmdOK_Click; cancel discards them.
''' </summary>
Friend Class frmKankiNo9
    Inherits System.Windows.Forms.Form
    '=======================================================================================
    '       システム                   Ａ　Ｃ　Ｅ　Ｖ　５
    '       機能             換気量計算 画面入力　［電気室］
    '       キーＩＤ                   ＤＲＷ７６５
    '       作成                       1996/07/ 1
    '=======================================================================================
#Region "導入したDLL"
    <DllImport("user32.dll", EntryPoint:="SetWindowLongW", CharSet:=CharSet.Auto)> _
    Public Shared Function SetWindowLongW(ByVal hWnd As System.IntPtr, ByVal nIndex As Int32, ByVal dwNewLong As Int32) As Int32
    End Function

    <DllImport("user32.dll", EntryPoint:="GetWindowLongW", CharSet:=CharSet.Auto)> _
    Public Shared Function GetWindowLongW(ByVal hWnd As System.IntPtr, ByVal nIndex As Int32) As Int32
    End Function

    Private Const GWL_STYLE As Int32 = -16   'ウィンドウスタイル設定

    Private Const WS_CAPTION As ULong = &HC00000UL    'タイトルバー

    Private Const WM_CREATE As Int32 = &H1            'ウィンドウ作成
#End Region

    Public cmdREF(0) As System.Windows.Forms.Button
    Public lblV(1) As System.Windows.Forms.Label
    Public picUNIT(5) As System.Windows.Forms.PictureBox
    Public txtV(1) As System.Windows.Forms.TextBox
    Public txtt(1) As System.Windows.Forms.TextBox
    Public fraV(1) As System.Windows.Forms.GroupBox

    Dim FrmActivateFlag As Short 'Activate処理済フラグ
    Dim RoomRec_Renamed As typAcr.RoomConditionRec
    Dim wkRoomRec As typAcr.RoomConditionRec
    Dim KEISANREC2(5) As typAcv.VclRec
    Dim rs As Short
    Dim Keh(4) As typAcv.VclRec
    Dim Ond As typAcv.VclRec
    Dim KIKIMAX, KIKISU As Short

    Private PVT_bmp(5) As System.Drawing.Bitmap
    '【リサイズプロパティ】
    Private IsInitializing As Boolean = True
    Private PVTDPIResize As Boolean = False

    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        Select Case m.Msg
            Case WM_CREATE
                'タイトルバーを外す
                Dim style As UInteger = CUInt(GetWindowLongW(Me.Handle, GWL_STYLE))
                ' Removes the title bar when the window is created, before the base handler
                ' processes the message.
                SetWindowLongW(Me.Handle, GWL_STYLE, CInt(style And Not WS_CAPTION))
        End Select
        MyBase.WndProc(m)
    End Sub

    Private Sub frmKankiNo9_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
        On Error GoTo ErrorHandler
        GBLDebugTrace.ZZStart("frmKankiNo9:Form_Resize")

        ' Resize can fire while InitializeComponent is still running, before the control arrays
        ' are filled. IsInitializing holds it off until the constructor clears it.
        If IsInitializing Then
            Exit Sub
        End If

        Call Resize_Renamed()

        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()

    End Sub
    Public Sub New()
        MyBase.New()
        'この呼び出しは、Windows フォーム デザイナで必要です。
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        IsInitializing = False
        ' The main window is shown here so this child has a visible parent.
        Me.MdiParent = frmACE
        frmACE.Show()
    End Sub
    ''' <summary>
    ''' Computes each unit's airflow and the total, writes the total to the sheet, and updates the
    ''' calculated and decided airflows for each side.
    ''' </summary>
    Private Sub calc()
        Dim Q As Double
        Dim TotalQ As Integer
        Dim SetKei As Short
        TotalQ = 0
        For SetKei = 1 To KIKIMAX
            If Keh(SetKei).RecATR > 0 Then
                ' When t1 is not above t2, every present row gets zero airflow. This avoids a
                ' division by zero or a negative airflow.
                If Ond.DAT5 - Ond.DAT6 <= 0 Then
                    Keh(SetKei).DAT11 = 0
                Else
                    ' DAT3 is held in W, so 3.6 times W equals 3600 times kW, and Cp = 1.0 drops
                    ' out of the denominator. Example: 10000 W with t1 = 40 and t2 = 30 gives
                    ' 36000 / 12 = 3000 per unit, or 6000 for a count of two.
                    Q = (3.6 * Keh(SetKei).DAT3) / (1.2 * (Ond.DAT5 - Ond.DAT6))
                    Keh(SetKei).DAT11 = CInt(Round.DROUND(Q, 1) * Keh(SetKei).DAT4)
                End If

                ' Each row is capped at six digits, matching the six-character display width used
                ' for airflows.
                If Keh(SetKei).DAT11 > 999999 Then
                    Keh(SetKei).DAT11 = 999999
                End If

                TotalQ = TotalQ + Keh(SetKei).DAT11
            End If

            ' The running total is capped after every row, so it stays at 999999 even when several
            ' rows are at the cap.
            If TotalQ > 999999 Then
                TotalQ = 999999
            End If
        Next SetKei
        Me.spdTable_Sheet1.Cells(4, 4).Text = Strf_.strform(TotalQ, 8, 0)


        ' Types 1 and 3 carry exhaust; types 1 and 2 carry supply. A side the type lacks is
        ' neither computed nor displayed.
        If wkRoomRec.VRM.Syubetu = 1 Or wkRoomRec.VRM.Syubetu = 3 Then
            ' The decided value is replaced only when it is zero or when the computed total has
            ' changed. A value the user typed therefore survives recalculations that give the same
            ' total.
            If wkRoomRec.VRM.EXKettei = 0 Or (Not (wkRoomRec.VRM.EXKeisan = TotalQ)) Then
                wkRoomRec.VRM.EXKeisan = TotalQ
                wkRoomRec.VRM.EXKettei = RoundAce.RoundExtention(wkRoomRec.VRM.EXKeisan, 3)
            End If

            If wkRoomRec.VRM.EXKettei > 999999 Then
                wkRoomRec.VRM.EXKettei = 999999
            End If
        End If
        If wkRoomRec.VRM.Syubetu = 1 Or wkRoomRec.VRM.Syubetu = 2 Then
            If wkRoomRec.VRM.SAKettei = 0 Or (Not (wkRoomRec.VRM.SAKeisan = TotalQ)) Then
                wkRoomRec.VRM.SAKeisan = TotalQ
                wkRoomRec.VRM.SAKettei = RoundAce.RoundExtention(wkRoomRec.VRM.SAKeisan, 3)
            End If

            If wkRoomRec.VRM.SAKettei > 999999 Then
                wkRoomRec.VRM.SAKettei = 999999
            End If
        End If

    End Sub
    Private Sub Disp()
        txtt(0).Text = Strf_.strform(Ond.DAT5, 5, 1) '室温を再表示
        txtt(1).Text = Strf_.strform(Ond.DAT6, 5, 1) '外気温
        Dim SetKei As Integer
        For SetKei = 1 To KIKIMAX
            Call Disp1Line(SetKei)
        Next SetKei

        Call DispV()
    End Sub
    Private Sub DispV()
        If wkRoomRec.VRM.Syubetu = 1 Or wkRoomRec.VRM.Syubetu = 3 Then
            lblV(0).Text = Strf_.strform(wkRoomRec.VRM.EXKeisan, 6, 0)
            txtV(0).Text = Strf_.strform(wkRoomRec.VRM.EXKettei, 6, 0)
        End If

        If wkRoomRec.VRM.Syubetu = 1 Or wkRoomRec.VRM.Syubetu = 2 Then
            lblV(1).Text = Strf_.strform(wkRoomRec.VRM.SAKeisan, 6, 0)
            txtV(1).Text = Strf_.strform(wkRoomRec.VRM.SAKettei, 6, 0)
        End If

    End Sub
    Private Sub Disp1Line(ByRef Row As Integer)
        '指定された行の変圧器データを変換して表画面に表示する
        Dim Text As String

        If Keh(Row).RecATR > 0 Then
            Text = Strf_.strform(Keh(Row).DAT2, 4, 0) & vbTab & Strf_.strform(W_to_kW(Keh(Row).DAT3), 6, 3) & vbTab & Strf_.strform(Keh(Row).DAT4, 1, 0) & vbTab & Strf_.strform(Keh(Row).DAT11, 6, 0)
        Else
            ' Empty fields clear a row that holds no record.
            Text = vbTab & vbTab & vbTab
        End If

        spdTable.SuspendLayout()

        ' Sheet rows are zero-based, hence Row - 1. The four tab-separated fields fill columns 1
        ' to 4.
        Call setSPDClip(spdTable_Sheet1, Row - 1, 1, 1, 4, Text)
        spdTable.ResumeLayout()

    End Sub
    ''' <summary>
    ''' Col and Row are one-based. Column 5 is locked, so only capacity, H and count arrive here.
    ''' </summary>
    Public Sub EditTable(ByRef Col As Integer, ByRef Row As Integer)
        Dim NYURYOKUSU As Double
        NYURYOKUSU = Strf_.ChgVal((Me.spdTable_Sheet1.Cells(Row - 1, Col - 1).Text))
        ' Negative input is stored as zero.
        If NYURYOKUSU <= 0 Then
            NYURYOKUSU = 0
        End If

        ' The first edit of an empty row turns it into a record with a count of one. A row given
        ' only a capacity then contributes as soon as H is entered.
        If Keh(Row).RecATR <= 0 Then  'データがセットされてなかった場合の初期処理

            KIKISU = KIKISU + 1
            Keh(Row).RecATR = 1
            Keh(Row).DAT4 = 1
            Call Disp1Line(Row)
        End If
        Select Case Col
            Case 2 '定格容量
                NYURYOKUSU = Round.DROUND(NYURYOKUSU, 1)
                Keh(Row).DAT2 = NYURYOKUSU
            Case 3 'Ｈ
                NYURYOKUSU = Round.DROUND(NYURYOKUSU, 1000)
                ' The cap applies to the kW value, before conversion.
                If NYURYOKUSU > 99.999 Then
                    NYURYOKUSU = 99.999
                End If

                ' H is entered in kW but stored in W; calc and Disp1Line both rely on that unit.
                NYURYOKUSU = kW_to_W(NYURYOKUSU)
                Keh(Row).DAT3 = NYURYOKUSU
            Case 4 '台数
                NYURYOKUSU = Round.DROUND(NYURYOKUSU, 1)
                Keh(Row).DAT4 = NYURYOKUSU
        End Select

        Call calc()
        Call Disp1Line(Row)
        Call DispV()

    End Sub
    Public Sub Resize_Renamed()
		
		'フォームのサイズ変更
        If IsInitializing Then
            Exit Sub
        End If
        
        Call ACV_Resize(Me)
    End Sub
    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCANCEL.Click
		GBLDebugTrace.ZZStart("frmKankiNo9:cmdCANCEL_Click")
		
		'今回入力した内容を無効にして換気量計算［室別条件入力］画面へ。
		Call frmKInpRoom.EndChildForm(False)
		Me.Close()
		
	End Sub
	
	Private Sub cmdDELETE_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDelete.Click
        On Error GoTo ErrorHandler
        GBLDebugTrace.ZZStart("frmKankiNo9:cmdDELETE_Click")

        Dim ANS As Short
        Dim PT As Short

        ' The form stays disabled while the confirmation is open. It is re-enabled on the error
        ' path too, so a failure cannot leave it locked.
        Me.Enabled = False

        PT = spdTable_Sheet1.ActiveRowIndex + 1

        ' PT is one-based; 5 is the total row, which cannot be deleted.
        If PT < 5 Then 'Ｎo.の列の切り取りは不許可
            ANS = MsgBox("No." & PT & " の変圧器を削除します。よろしいですか？", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, "換気量計算［電気室］")
            ' 1 is the OK result.
            If ANS = 1 Then
                Call KIKIDEL(PT, Keh, KIKISU, KIKIMAX)
                Call calc()      '再計算
                Call Disp()        '再表示
            End If
        End If

        Me.Enabled = True

        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()
        Me.Enabled = True

    End Sub
    '****************************************************************
    '-　機能：参考値ボタンの処理（変圧器容量の選択）
    '-　引数：なし
    '-　戻値：なし
    '****************************************************************
    Private Sub cmdREF_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(eventSender)
        On Error GoTo ErrorHandler
        GBLDebugTrace.ZZStart("frmKankiNo9:cmdREF_Click")
        If Index = 0 Then
            ' frmKRkVA writes the chosen capacity and heat value into the active row through
            ' EditTable.
            frmKRkVA.gblsExecActivated = False
            frmKRkVA.ShowDialog()
            spdTable.Focus()
        End If

        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()
    End Sub
    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        On Error GoTo ErrorHandler
        GBLDebugTrace.ZZStart("frmKankiNo9:cmdOK_Click")

        Dim i As Short

        System.Windows.Forms.Application.DoEvents()

        ' And binds tighter than Or, so this test reads as three cases. Type 1 with either decided
        ' airflow at zero, type 2 with supply at zero, or type 3 with exhaust at zero. Any one of
        ' them blocks closing.
        If (wkRoomRec.VRM.SAKettei = 0 Or wkRoomRec.VRM.EXKettei = 0) And wkRoomRec.VRM.Syubetu = 1 Or wkRoomRec.VRM.SAKettei = 0 And wkRoomRec.VRM.Syubetu = 2 Or wkRoomRec.VRM.EXKettei = 0 And wkRoomRec.VRM.Syubetu = 3 Then
            MsgBox("決定風量が【ゼロ】のため終了出来ません。", MsgBoxStyle.Exclamation, "換気量計算")
            Exit Sub
        End If

        ' wkRoomRec is copied back into RoomRec_Renamed before the clone is stored, so edits made
        ' here reach the shared record.
        Call TURNR(wkRoomRec, RoomRec_Renamed)    '-> GBL_EditVentRoom
        Call TURNKHO(Keh, KEISANREC2, Ond, rs)


            gblACVind.GBL_EditVentRoom = RoomRec_Renamed.Clone

            ' The bound KIKIMAX + 1 must match the read loop in Activate_Renamed and the upper
            ' bound of KEISANREC2, which is 5.
            For i = 1 To KIKIMAX + 1
                gblACVind.GBL_CLREC(i) = KEISANREC2(i)    'レコード転記
            Next i

            gblACVind.GBL_CLNUM = rs


        Call frmKInpRoom.EndChildForm(True)
        Me.Close()

        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()

    End Sub
    Public Sub Activate_Renamed()
        'Activateイベントの内容
		
		If FrmActivateFlag <> 0 Then
			Exit Sub
		End If
		
		On Error GoTo ErrorHandler
        GBLDebugTrace.ZZStart("frmKankiNo9:Activate")

        Dim i As Short
		
		' Must be set before the copy loop and KEISAN9, which both iterate up to it.
		Me.KIKIMAX = 4   '定格容量入力最大数

        RoomRec_Renamed = gblACVind.GBL_EditVentRoom.Clone

        For i = 1 To KIKIMAX + 1
            KEISANREC2(i) = gblACVind.GBL_CLREC(i)    'レコード転記
        Next i

        rs = gblACVind.GBL_CLNUM
		
		Call SetRoomInf(Me, RoomRec_Renamed)
		
		Call EnabledV2(Me, RoomRec_Renamed.VRM.Syubetu)
		
		
		
		Call KEISAN9()
		
		Call Resize_Renamed()
		
		System.Windows.Forms.Application.DoEvents()
		Frame1.Visible = True
		
        frmACE.MDIEnabled = True
        txtt(0).Focus()
        '初期処理済フラグセット
        FrmActivateFlag = 1

        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()
        ' Re-enabled on the error path as well, so a failure cannot leave the parent disabled.
        frmACE.MDIEnabled = True

    End Sub
    Private Sub frmKankiNo9_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        GBLDebugTrace.ZZStart("frmKankiNo9:Form_Unload")

        '計算結果の画面を消す
        frmKRkVA.Close()

        Call spdTable.SuspendLayout()
        ' True clears data only, keeping the cell styles set in the designer.
        Call spdTable_Sheet1.ClearRange(0, 0, spdTable_Sheet1.RowCount, spdTable_Sheet1.ColumnCount, True)

    End Sub
    Private Sub spdTable_GotFocus(ByVal sender As Object, ByVal eventArgs As System.EventArgs) Handles spdTable.GotFocus

        spdTable_Sheet1.OperationMode = OperationMode.Normal
        spdTable.SelectionBlockOptions = FarPoint.Win.Spread.SelectionBlockOptions.Columns
        spdTable.ImeMode = System.Windows.Forms.ImeMode.Off
        ' 2 and True on entry pair with 1 and False in LostFocus.
        Call gSetSpdFocusLine(sender, 2, True)

    End Sub

    Private Sub spdTable_EditModeOff(ByVal sender As Object, ByVal e As EventArgs) Handles spdTable.EditModeOff

        Call spd_CRPress(spdTable)
        spdTable.ImeMode = System.Windows.Forms.ImeMode.Off


    End Sub

    Private Sub spdTable_EditModeOn(ByVal sender As Object, ByVal e As EventArgs) Handles spdTable.EditModeOn
        spdTable.EditingControl.ImeMode = System.Windows.Forms.ImeMode.Off

    End Sub

    Private Sub spdTable_LeaveCell(ByVal sender As Object, ByVal eventArgs As LeaveCellEventArgs) Handles spdTable.LeaveCell

        Call spd_LeaveCell(spdTable, eventArgs.Column, eventArgs.Row, eventArgs.NewColumn, eventArgs.NewRow)
        spdTable.ImeMode = System.Windows.Forms.ImeMode.Off

    End Sub

    Private Sub spdTable_LostFocus(ByVal sender As Object, ByVal eventArgs As System.EventArgs) Handles spdTable.LostFocus

        spdTable_Sheet1.OperationMode = OperationMode.Normal
        spdTable.SelectionBlockOptions = FarPoint.Win.Spread.SelectionBlockOptions.Columns
        Call gSetSpdFocusLine(sender, 1, False)

    End Sub
    Private Sub txtt_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs)

        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        Dim Index As Short = GetCtrlIndex(eventSender)

        Select Case KeyCode
            Case System.Windows.Forms.Keys.Enter
                ' Enter runs the same check as leaving the box, so the value is applied without
                ' moving focus.
                Call txtt_Leave(txtt(Index), New System.EventArgs())
        End Select
    End Sub
    Private Sub txtt_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

        Dim Index As Short = GetCtrlIndex(eventSender)

        On Error GoTo ErrorHandler
        GBLDebugTrace.ZZStart("frmKankiNo9:txtt_LostFocus")

        Dim DT As Single
        Dim Msg As String
        Dim StrMsg As String
        Dim Idx As Short

        Msg = ""
        Idx = InputManSub.TextBoxNumInvalidRange(txtt(Index))

        StrMsg = Strf_.ChgVal(txtt(Index).Text)
        DT = CSng(StrMsg)
        DT = Round.AROUND(DT, 10)

        Select Case Index
            Case 0 '室温t1
                ' A rejected value leaves Ond unchanged. Disp below rewrites both boxes from Ond,
                ' so the box falls back to the last accepted temperature.
                If Ond.DAT6 >= DT Then
                    Msg = "t1＞t2にしてください。"
                Else
                    Ond.DAT5 = DT
                End If

            Case 1 '外気温
                If DT >= Ond.DAT5 Then
                    Msg = "t2＜t1にしてください。"
                Else
                    Ond.DAT6 = DT
                End If

        End Select

        If Not Msg = "" Then
            Beep()
        End If

        lblMessage.Text = Msg

        Call calc()             '再計算
        Call Disp()

        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()

    End Sub
    Private Sub txtV_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs)

        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        Dim Index As Short = GetCtrlIndex(eventSender)

        Select Case KeyCode
            Case System.Windows.Forms.Keys.Enter
                Call txtV_Leave(txtV(Index), New System.EventArgs())
        End Select
    End Sub
    Private Sub txtV_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

        Dim Index As Short = GetCtrlIndex(eventSender)
        GBLDebugTrace.ZZStart("frmKankiNo9:txtV_LostFocus")

        Dim Number As Integer
        Dim StrNumber As String

		StrNumber = Strf_.ChgVal(txtV(Index).Text)
		Number = CInt(StrNumber)

        ' Zero or negative input resets the decided value to the rounded calculated value instead
        ' of storing zero.
        If Number <= 0 Then
            If Index = 0 Then
                Number = RoundAce.RoundExtention(wkRoomRec.VRM.EXKeisan, 3)
            Else
                Number = RoundAce.RoundExtention(wkRoomRec.VRM.SAKeisan, 3)
            End If
        End If

        If Number > 999999 Then
            Number = 999999
        End If

        Select Case Index
            Case 0 '排気風量決定値
                wkRoomRec.VRM.EXKettei = Number

            Case 1 '給気風量決定値
                wkRoomRec.VRM.SAKettei = Number

        End Select

        txtV(Index).Text = Strf_.strform(Number, 8, 0)
    End Sub
    Public Sub FormLoad()
        On Error GoTo ErrorHandler
        GBLDebugTrace.ZZStart("frmKankiNo9:Form_Load")

        Dim SetKei As Short

        ' Must run first; the rest of FormLoad and every handler index these arrays.
        mInitCtrlArray()

        If PVTDPIResize = False Then '【フォーム単位DPI対応(2)】
            Call AllResizeByDPI(Me, False)
            PVTDPIResize = True
        End If

        Me.RoomRec_Renamed.Initialize()
        Me.wkRoomRec.Initialize()
        FrmActivateFlag = 0
        ' Kept hidden until Activate_Renamed has filled it with data.
        Me.Frame1.Visible = False

        'フォントオブジェクト
        Dim gs(5) As Graphics
        ' The unit captions are drawn once into bitmaps, and picUNIT_Paint copies them on each
        ' repaint.
        For SetKei = 1 To 4
            Me.PVT_bmp(SetKei) = New Bitmap(picUNIT(SetKei).Width, picUNIT(SetKei).Height)

            gs(SetKei) = Graphics.FromImage(Me.PVT_bmp(SetKei))
            Call SmartPrint("m^3@/h", Me.picUNIT(SetKei), gs(SetKei), New Font("ＭＳ Ｐ明朝", 11), 5)
            Me.picUNIT(SetKei).BorderStyle = System.Windows.Forms.BorderStyle.None
            gs(SetKei).Dispose()
            Me.picUNIT(SetKei).Invalidate()
        Next SetKei

        Me.PVT_bmp(0) = New Bitmap(Me.picUNIT(0).Width, Me.picUNIT(0).Height)

        gs(0) = Graphics.FromImage(Me.PVT_bmp(0))

        SmartPrint("[m^3@/h]", Me.picUNIT(0), gs(0), New Font("ＭＳ Ｐ明朝", 10), 5)
        Me.picUNIT(0).BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.picUNIT(0).BringToFront()
        gs(0).Dispose()
        Me.picUNIT(0).Invalidate()

        Me.PVT_bmp(5) = New Bitmap(Me.picUNIT(5).Width, Me.picUNIT(5).Height)
        gs(5) = Graphics.FromImage(Me.PVT_bmp(5))
        Call SmartPrint("[kg/m^3@]", Me.picUNIT(5), gs(5), New Font("ＭＳ Ｐ明朝", 11), 5)
        Me.picUNIT(5).BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.picUNIT(5).BringToFront()
        gs(5).Dispose()
        Me.picUNIT(5).Invalidate()

        spdTable_Sheet1.Cells(0, 0, 3, 0).BackColor = System.Drawing.ColorTranslator.FromOle(-2147483633)
        spdTable_Sheet1.Cells(0, 4, 3, 4).BackColor = System.Drawing.ColorTranslator.FromOle(8454143)
        spdTable_Sheet1.Cells(4, 0, 4, 3).BackColor = System.Drawing.ColorTranslator.FromOle(-2147483633)
        spdTable_Sheet1.Cells(4, 4, 4, 4).BackColor = System.Drawing.ColorTranslator.FromOle(8454143)

        ' The result form is loaded hidden here and closed in FormClosed.
        frmKRkVA.gblsExecActivated = False
        frmKRkVA.FormLoad()
        frmKRkVA.Hide()

        Call setSPDDefaultCursor(spdTable)  'Cursor制御
        Call setSPDInpStructLock(spdTable_Sheet1, 4)
        Call setSPDInpStructLock(spdTable_Sheet1, 0)

        spdTable_Sheet1.Cells(4, 0, 4, 3).Locked = True
        Call setSPDInputMap(spdTable)            'Enter->Tab処理(共通設定)  
        Call setSPDInputMapLRKey(spdTable)            'Left、Right->Tab処理(共通設定)     
        Call spdInitFor5_0J(Me, Me.Name)                  'SpreadJ init 

        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()

    End Sub
    Private Sub spdTable_Change(ByVal sender As Object, ByVal eventArgs As FarPoint.Win.Spread.ChangeEventArgs) Handles spdTable.Change

        ' The flag is set only at the end of Activate_Renamed. Cell writes made while the table is
        ' filled at start-up therefore never reach EditTable.
        If FrmActivateFlag = 1 Then

            GBLDebugTrace.ZZStart("frmKankiNo9:spdTable_Change")
            ' Only the four unit rows hold editable data; row 4 is the total row.
            If eventArgs.Row < 0 Or 3 < eventArgs.Row Then Exit Sub
            Call EditTable(eventArgs.Column + 1, eventArgs.Row + 1)

        End If

    End Sub
    Private Sub KEISAN9()
        ' Order matters: wkRoomRec and Keh must be filled before calc, and calc must run before
        ' Disp shows its results.
        Call SETDATR(RoomRec_Renamed, wkRoomRec)

        Call Init_VCL_DATA(Keh, KIKIMAX)
        Call SetDataKeh(KEISANREC2, Keh, Ond, rs, KIKISU)

        Call calc()            '計算
        Call Disp()            '再表示
        spdTable_Sheet1.SetActiveCell(0, 1)

    End Sub
    Private Sub picUNIT_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim Index As Short = GetCtrlIndex(sender)
        ' The bitmap is Nothing until FormLoad has drawn it, so early paints draw nothing.
        If Not IsNothing(Me.PVT_bmp(Index)) Then e.Graphics.DrawImage(Me.PVT_bmp(Index), 0, 0, Me.PVT_bmp(Index).Width, Me.PVT_bmp(Index).Height)
    End Sub

    Private Sub spdTable_PreviewKeyDown(ByVal sender As Object, ByVal eventArgs As System.Windows.Forms.PreviewKeyDownEventArgs) Handles spdTable.PreviewKeyDown
        On Error GoTo ErrorHandler
        GBLDebugTrace.ZZEnt("spdKRoom_PreviewKeyDown")
        Call spd_PreviewKeyDown(sender, eventArgs)
        spdTable.ImeMode = System.Windows.Forms.ImeMode.Off

        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()

    End Sub

    Private Sub mInitCtrlArray()
        'Control配列設定(挙動・インデックスを指定できない場合用)
        GBLDebugTrace.ZZEnt("mInitCtrlArray")

        cmdREF(0) = _cmdREF_0
        lblV(0) = _lblV_0
        lblV(1) = _lblV_1
        picUNIT(0) = _picUNIT_0
        picUNIT(1) = _picUNIT_1
        picUNIT(2) = _picUNIT_2
        picUNIT(3) = _picUNIT_3
        picUNIT(4) = _picUNIT_4
        picUNIT(5) = _picUNIT_5
        txtV(0) = _txtV_0
        txtV(1) = _txtV_1
        txtt(0) = _txtt_0
        txtt(1) = _txtt_1
        fraV(0) = _fraV_0
        fraV(1) = _fraV_1

        'ｲﾍﾞﾝﾄ処理削除

        RemoveHandler Me._cmdREF_0.Click, AddressOf Me.cmdREF_Click
        RemoveHandler Me._picUNIT_0.Paint, AddressOf Me.picUNIT_Paint
        RemoveHandler Me._picUNIT_1.Paint, AddressOf Me.picUNIT_Paint
        RemoveHandler Me._picUNIT_2.Paint, AddressOf Me.picUNIT_Paint
        RemoveHandler Me._picUNIT_3.Paint, AddressOf Me.picUNIT_Paint
        RemoveHandler Me._picUNIT_4.Paint, AddressOf Me.picUNIT_Paint
        RemoveHandler Me._picUNIT_5.Paint, AddressOf Me.picUNIT_Paint
        RemoveHandler Me._txtV_0.KeyDown, AddressOf Me.txtV_KeyDown
        RemoveHandler Me._txtV_0.Leave, AddressOf Me.txtV_Leave
        RemoveHandler Me._txtV_1.KeyDown, AddressOf Me.txtV_KeyDown
        RemoveHandler Me._txtV_1.Leave, AddressOf Me.txtV_Leave
        RemoveHandler Me._txtt_0.KeyDown, AddressOf Me.txtt_KeyDown
        RemoveHandler Me._txtt_0.Leave, AddressOf Me.txtt_Leave
        RemoveHandler Me._txtt_1.KeyDown, AddressOf Me.txtt_KeyDown
        RemoveHandler Me._txtt_1.Leave, AddressOf Me.txtt_Leave

        'ｲﾍﾞﾝﾄ処理追加
        AddHandler Me._cmdREF_0.Click, AddressOf Me.cmdREF_Click
        AddHandler Me._picUNIT_0.Paint, AddressOf Me.picUNIT_Paint
        AddHandler Me._picUNIT_1.Paint, AddressOf Me.picUNIT_Paint
        AddHandler Me._picUNIT_2.Paint, AddressOf Me.picUNIT_Paint
        AddHandler Me._picUNIT_3.Paint, AddressOf Me.picUNIT_Paint
        AddHandler Me._picUNIT_4.Paint, AddressOf Me.picUNIT_Paint
        AddHandler Me._picUNIT_5.Paint, AddressOf Me.picUNIT_Paint
        AddHandler Me._txtV_0.KeyDown, AddressOf Me.txtV_KeyDown
        AddHandler Me._txtV_0.Leave, AddressOf Me.txtV_Leave
        AddHandler Me._txtV_1.KeyDown, AddressOf Me.txtV_KeyDown
        AddHandler Me._txtV_1.Leave, AddressOf Me.txtV_Leave
        AddHandler Me._txtt_0.KeyDown, AddressOf Me.txtt_KeyDown
        AddHandler Me._txtt_0.Leave, AddressOf Me.txtt_Leave
        AddHandler Me._txtt_1.KeyDown, AddressOf Me.txtt_KeyDown
        AddHandler Me._txtt_1.Leave, AddressOf Me.txtt_Leave

        GBLDebugTrace.ZZExit("mInitCtrlArray")
    End Sub
End Class
