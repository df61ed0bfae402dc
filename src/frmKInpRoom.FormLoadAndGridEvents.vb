' Sets up and handles the room input form. The load routine binds the indexed control arrays and
' scales for DPI once. It then resets the working records, pre-renders unit captions into bitmaps
' that the picture boxes repaint from, fills the two combo boxes and configures the spread sheet.
' Edits in spdKRoom reach EditRoom with 1-based row and column numbers, and every sheet focus,
' edit-mode and key handler turns the IME on only for column index 2. Leaving a name text box, or
' pressing Enter in it, stores the name and refreshes its update flag, and the change and close
' handlers do nothing unless FrmActivateFlag is 1.
Option Strict Off
Option Explicit On
Partial Friend Class frmKInpRoom
	Inherits System.Windows.Forms.Form
	
    '
    '  Local record variables


    Sub FormLoad()

        ' Any error jumps to Err_, so the rest of the setup after the failing step is skipped and
        ' only a traceback is recorded.
        On Error GoTo Err_

        GBLDebugTrace.ZZStart("frmKInpRoom:Form_Load")

        '----- サイズ等の初期設定 -----

        mInitCtrlArray()

        ' PVTDPIResize keeps the DPI scaling from being applied a second time if the form is
        ' loaded again.
        If PVTDPIResize = False Then
            AllResizeByDPI(Me, True)
            PVTDPIResize = True
        End If

        '----- ワーク変数等 初期化 -----

        ROMREC.Initialize()
        EDT.Initialize()
        CPYREC.Initialize()
        EMPTYROMREC.Initialize()

        FrmActivateFlag = 0 'ACTIVATEイベントを一度だけ実行する為に使用

        frmACE.Enabled_NO_OVERWRITE()

        '--- 単位を表示する場合 ---
        Dim UnitG(4) As System.Drawing.Graphics
        Dim i As Integer
        Dim unitFont As Font = New Font("ＭＳ Ｐ明朝", 10)

        ' Slots 0 to 3 get the per-hour unit caption. Each caption is drawn once into a bitmap
        ' kept in PVT_bmp, and the Graphics is disposed right after, so picUNIT_Paint only copies
        ' the stored bitmap.
        For i = 0 To 3
            PVT_bmp(i) = New System.Drawing.Bitmap(picUNIT(i).Width, picUNIT(i).Height)
            UnitG(i) = System.Drawing.Graphics.FromImage(PVT_bmp(i))
            SmartPrint("m^3@/h", picUNIT(i), UnitG(i), unitFont, 5)
            picUNIT(i).BorderStyle = System.Windows.Forms.BorderStyle.None
            UnitG(i).Dispose()
            ' Invalidate forces a Paint, which is where the bitmap actually appears on screen.
            picUNIT(i).Invalidate()
        Next

        ' Slot 4 carries a different caption and is brought to the front so no overlapping control
        ' hides it. The shared font is disposed only after this last drawing.
        PVT_bmp(4) = New System.Drawing.Bitmap(picUNIT(4).Width, picUNIT(4).Height)
        UnitG(4) = System.Drawing.Graphics.FromImage(PVT_bmp(4))
        SmartPrint("[m^3@]", picUNIT(4), UnitG(4), unitFont, 5)
        picUNIT(4).BorderStyle = System.Windows.Forms.BorderStyle.None
        picUNIT(4).BringToFront()
        UnitG(4).Dispose()
        unitFont.Dispose()
        picUNIT(4).Invalidate()

        ' 60.1 吹出し部負荷計算を表示 追加

        Frame1.Visible = False

        '----- ボタン、テキスト、ラベルのEnabledを設定 -----

        Dim firsttime As Boolean
        ' Items 1 to 16 all start with the update state off. Items 11 and 12 are later switched by
        ' the name text boxes.
        For i = 1 To 16
            firsttime = False
            SetEnabledKoushin(i, firsttime)
        Next

        '----- コンボボックス設定 -----

        With cboKeisanHoushiki
            .Items.Clear()
            ' The names list is 1-based, so entries 1 to GBL_KankiKeisanMei_N are added. If the
            ' count is 0, the combo stays empty.
            For i = 1 To gblACVind.GBL_KankiKeisanMei_N
                .Items.Add(gblACVind.GBL_KankiKeisanMei(i))
            Next
        End With

        ' Three fixed entries, so selected indexes 0, 1 and 2 map to the first, second and third
        ' type in order.
        With cboKankiSyubetsu
            .Items.Clear()
            .Items.Add("第１種機械換気")
            .Items.Add("第２種機械換気")
            .Items.Add("第３種機械換気")
        End With


        '----- EMPTYROMREC 種別、符号、名称を初期化 -----

        EMPTYROMREC.ROOM.Kai = ""
        ' Initialize alone is not relied on here: these three text fields are set to empty
        ' explicitly.
        EMPTYROMREC.ROOM.Kigou = ""
        EMPTYROMREC.ROOM.Meisyou = ""

        '----- スプレットシートの設定 -----

        'DR->C(05/25)追加(未選択状態でフォーカスを移す)
        setSPDDefaultCursor(spdKRoom)

        'SP-4050,SP-4010DJ用
        setSPDInputMap(spdKRoom)
        '6/11 追加
        spdSub.setSPDInputMapLRKey(spdKRoom)
        spdInitFor5_0J(Me, Me.Name)

        spdKRoom.RetainSelectionBlock = False

        Exit Sub

Err_:
        GBLDebugTrace.TraceBack()

    End Sub


    Private Sub frmKInpRoom_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ' Nothing is cleaned up or restored unless the activate flag reached 1. Load sets it to 0.
        If FrmActivateFlag <> 1 Then
            Exit Sub 'ぷち正常終了
        End If

        GBLDebugTrace.ZZStart("frmKInpRoom:Form_Unload")

        spdKRoom.SuspendLayout()

        With spdKRoom_Sheet1
            ' Clears the whole sheet from cell 0,0 across RowCount by ColumnCount, with layout
            ' suspended so the sheet is not redrawn cell by cell.
            .ClearRange(0, 0, .RowCount, .ColumnCount, True)
        End With

        ' Brings back the room selection form. This form is then sized to the MDI client area, and
        ' the selection form is asked to redo its layout.
        frmKSelRoom.Show()

        Me.SetBounds(0, 0, frmACE.GetMdiClient.ClientRectangle.Width, frmACE.GetMdiClient.ClientRectangle.Height)
        frmKSelRoom.Resize_Renamed()

        frmACE.Enabled_NO_OVERWRITE()

    End Sub


    Private Sub spdKRoom_Change(ByVal sender As Object, ByVal eventArgs As FarPoint.Win.Spread.ChangeEventArgs) Handles spdKRoom.Change
        If FrmActivateFlag <> 1 Then
            Exit Sub 'ぷち正常終了
        End If
        On Error GoTo Err_

        GBLDebugTrace.ZZStart("frmKInpRoom:spdKRoom_Change")

        ' Text in column index 2 is cut with MidB from position 1 for length 20 before the edit is
        ' applied.
        If eventArgs.Column = 2 Then
            spdKRoom_Sheet1.Cells(eventArgs.Row, eventArgs.Column).Text = MidB(spdKRoom_Sheet1.Cells(eventArgs.Row, eventArgs.Column).Text, 1, 20)
        End If
        ' The sheet event gives 0-based indexes and EditRoom takes 1-based ones: a change at row
        ' 0, column 2 becomes EditRoom(1, 3).
        EditRoom(eventArgs.Row + 1, eventArgs.Column + 1)
        Exit Sub

Err_:
        GBLDebugTrace.TraceBack()

    End Sub

    Private Sub spdKRoom_EditModeOff(ByVal sender As Object, ByVal e As System.EventArgs) Handles spdKRoom.EditModeOff
        ' spd_CRPress runs first, then the IME is set for whichever column is now active.
        spd_CRPress(spdKRoom)
        If spdKRoom_Sheet1.ActiveColumnIndex <> 2 Then
            spdKRoom.ImeMode = System.Windows.Forms.ImeMode.Off
        Else
            spdKRoom.ImeMode = System.Windows.Forms.ImeMode.On
        End If

    End Sub

    Private Sub spdKRoom_EditModeOn(ByVal sender As Object, ByVal e As System.EventArgs) Handles spdKRoom.EditModeOn
        If spdKRoom_Sheet1.ActiveColumnIndex <> 2 Then
            ' Set on the editing control itself, because it is that control and not the sheet that
            ' takes typed text while in edit mode.
            spdKRoom.EditingControl.ImeMode = System.Windows.Forms.ImeMode.Off
        Else
            spdKRoom.EditingControl.ImeMode = System.Windows.Forms.ImeMode.On
        End If

    End Sub

    Private Sub spdKRoom_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles spdKRoom.GotFocus
        If spdKRoom_Sheet1.ActiveColumnIndex <> 2 Then
            spdKRoom.ImeMode = System.Windows.Forms.ImeMode.Off
        Else
            spdKRoom.ImeMode = System.Windows.Forms.ImeMode.On
        End If

    End Sub

    Private Sub spdKRoom_LeaveCell(ByVal sender As System.Object, ByVal eventArgs As FarPoint.Win.Spread.LeaveCellEventArgs) Handles spdKRoom.LeaveCell
        ' The IME follows NewColumn, the cell being entered, not the one being left.
        spd_LeaveCell(spdKRoom, eventArgs.Column, eventArgs.Row, eventArgs.NewColumn, eventArgs.NewRow)
        If eventArgs.NewColumn <> 2 Then
            spdKRoom.ImeMode = System.Windows.Forms.ImeMode.Off
        Else
            spdKRoom.ImeMode = System.Windows.Forms.ImeMode.On
        End If

    End Sub

    Private Sub TXTKeitouMeisyou_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs)
        Dim KeyCode As Short = eventArgs.KeyCode
        ' Integer division by &H10000 moves the modifier bits down. Shift alone (&H10000) gives 1,
        ' Ctrl gives 2 and Alt gives 4.
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        Dim Index As Short = GetCtrlIndex(eventSender)
        ' Key code 13 is Enter. It runs the same Leave logic, so the name is stored and compared
        ' without moving focus.
        If KeyCode = 13 Then
            'リターンキー
            TXTKeitouMeisyou_Leave(TXTKeitouMeisyou(Index), New System.EventArgs())
        End If
    End Sub


    Private Sub TXTKeitouMeisyou_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim Index As Short = GetCtrlIndex(eventSender)
        Dim vkt As String
        Dim i As Short

        On Error GoTo Err_

        GBLDebugTrace.ZZStart("frmKInpRoom:TXTKeitouMeisyou_LostFocus")

        vkt = Trim(cboKeitouKigou(Index).Text)
        ' Index 0 or 1 is passed as 1 or 2. The combo with the same index supplies the trimmed
        ' code to search for, and the result comes back in i.
        SearchVKeitou(Index + 1, vkt, gblACVind.GBL_VKTINDEX, gblACVind.GBL_VKT, gblACVind.GBL_NUMVKT, i)
        '60.29
        If Index = 0 Then
            EXMeisyou = RTrim(TXTKeitouMeisyou(0).Text)
        Else
            SAMeisyou = RTrim(TXTKeitouMeisyou(1).Text)
        End If


        ' The saved value sits at BAKROOM(5) for index 0 and BAKROOM(9) for index 1. A differing
        ' name turns on update item 11 or 12, while a matching one turns it off.
        If RTrim(TXTKeitouMeisyou(Index).Text) <> RTrim(BAKROOM(5 + (Index * 4))) Then
            SetEnabledKoushin(11 + Index, True)
        Else
            SetEnabledKoushin(11 + Index, False)
        End If


        Exit Sub

Err_:
        GBLDebugTrace.TraceBack()

    End Sub

    Private Sub picUNIT_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim Index As Short = GetCtrlIndex(sender)
        ' A Paint can arrive before FormLoad has made the bitmap, so drawing is skipped while the
        ' slot is Nothing.
        If PVT_bmp(Index) Is Nothing = False Then
            e.Graphics.DrawImage(PVT_bmp(Index), 0, 0, PVT_bmp(Index).Width, PVT_bmp(Index).Height)
        End If
    End Sub

    Private Sub spdKRoom_PreviewKeyDown(ByVal sender As Object, ByVal eventArgs As System.Windows.Forms.PreviewKeyDownEventArgs) Handles spdKRoom.PreviewKeyDown
        On Error GoTo Err_

        GBLDebugTrace.ZZEnt("spdKRoom_PreviewKeyDown")

        ' The shared sheet key handling runs first. The IME rule and, for column index 2, the
        ' extra IME key handling follow it.
        spdSub.spd_PreviewKeyDown(sender, eventArgs)

        If (spdKRoom_Sheet1.ActiveColumnIndex <> 2) Then
            spdKRoom.ImeMode = System.Windows.Forms.ImeMode.Off
        Else
            spdKRoom.ImeMode = System.Windows.Forms.ImeMode.On

            'Ctrl+Del
            gSpdPreviewKeyDownForIME(sender, eventArgs)
        End If


        Exit Sub

Err_:
        GBLDebugTrace.TraceBack()

    End Sub

    ''' <summary>
    ''' Fills each control array slot from its designer field and wires the shared handlers, which
    ''' tell the controls apart through GetCtrlIndex.
    ''' </summary>
    Private Sub mInitCtrlArray()

        GBLDebugTrace.ZZEnt("mInitCtrlArray")

        TXTKeitouMeisyou(0) = _TXTKeitouMeisyou_0
        TXTKeitouMeisyou(1) = _TXTKeitouMeisyou_1
        cboKeitouKigou(0) = _cboKeitouKigou_0
        cboKeitouKigou(1) = _cboKeitouKigou_1
        lblEA(0) = _lblEA_0
        lblEA(1) = _lblEA_1
        lblEA(2) = _lblEA_2
        lblEA(3) = _lblEA_3
        lblEAQ(0) = _lblEAQ_0
        lblEAQ(1) = _lblEAQ_1
        lblKeitouCond(0) = _lblKeitouCond_0
        lblKeitouCond(1) = _lblKeitouCond_1
        lblSA(0) = _lblSA_0
        lblSA(1) = _lblSA_1
        lblSA(2) = _lblSA_2
        lblSA(3) = _lblSA_3
        lblSAQ(0) = _lblSAQ_0
        lblSAQ(1) = _lblSAQ_1
        picUNIT(0) = _picUNIT_0
        picUNIT(1) = _picUNIT_1
        picUNIT(2) = _picUNIT_2
        picUNIT(3) = _picUNIT_3
        picUNIT(4) = _picUNIT_4

        ' Each handler is removed before it is added, so calling this again leaves one
        ' subscription per event instead of two. Removing one that is not attached does nothing.
        RemoveHandler _TXTKeitouMeisyou_0.KeyDown, AddressOf TXTKeitouMeisyou_KeyDown
        RemoveHandler _TXTKeitouMeisyou_0.Leave, AddressOf TXTKeitouMeisyou_Leave
        RemoveHandler _TXTKeitouMeisyou_1.KeyDown, AddressOf TXTKeitouMeisyou_KeyDown
        RemoveHandler _TXTKeitouMeisyou_1.Leave, AddressOf TXTKeitouMeisyou_Leave
        RemoveHandler _cboKeitouKigou_0.SelectedIndexChanged, AddressOf cboKeitouKigou_SelectedIndexChanged
        RemoveHandler _cboKeitouKigou_0.KeyPress, AddressOf cboKeitouKigou_KeyPress
        RemoveHandler _cboKeitouKigou_0.Leave, AddressOf cboKeitouKigou_Leave
        RemoveHandler _cboKeitouKigou_1.SelectedIndexChanged, AddressOf cboKeitouKigou_SelectedIndexChanged
        RemoveHandler _cboKeitouKigou_1.KeyPress, AddressOf cboKeitouKigou_KeyPress
        RemoveHandler _cboKeitouKigou_1.Leave, AddressOf cboKeitouKigou_Leave
        RemoveHandler _picUNIT_0.Paint, AddressOf picUNIT_Paint
        RemoveHandler _picUNIT_1.Paint, AddressOf picUNIT_Paint
        RemoveHandler _picUNIT_2.Paint, AddressOf picUNIT_Paint
        RemoveHandler _picUNIT_3.Paint, AddressOf picUNIT_Paint
        RemoveHandler _picUNIT_4.Paint, AddressOf picUNIT_Paint

        AddHandler _TXTKeitouMeisyou_0.KeyDown, AddressOf TXTKeitouMeisyou_KeyDown
        AddHandler _TXTKeitouMeisyou_0.Leave, AddressOf TXTKeitouMeisyou_Leave
        AddHandler _TXTKeitouMeisyou_1.KeyDown, AddressOf TXTKeitouMeisyou_KeyDown
        AddHandler _TXTKeitouMeisyou_1.Leave, AddressOf TXTKeitouMeisyou_Leave
        AddHandler _cboKeitouKigou_0.SelectedIndexChanged, AddressOf cboKeitouKigou_SelectedIndexChanged
        AddHandler _cboKeitouKigou_0.KeyPress, AddressOf cboKeitouKigou_KeyPress
        AddHandler _cboKeitouKigou_0.Leave, AddressOf cboKeitouKigou_Leave
        AddHandler _cboKeitouKigou_1.SelectedIndexChanged, AddressOf cboKeitouKigou_SelectedIndexChanged
        AddHandler _cboKeitouKigou_1.KeyPress, AddressOf cboKeitouKigou_KeyPress
        AddHandler _cboKeitouKigou_1.Leave, AddressOf cboKeitouKigou_Leave
        AddHandler _picUNIT_0.Paint, AddressOf picUNIT_Paint
        AddHandler _picUNIT_1.Paint, AddressOf picUNIT_Paint
        AddHandler _picUNIT_2.Paint, AddressOf picUNIT_Paint
        AddHandler _picUNIT_3.Paint, AddressOf picUNIT_Paint
        AddHandler _picUNIT_4.Paint, AddressOf picUNIT_Paint

        GBLDebugTrace.ZZExit("mInitCtrlArray")
    End Sub
End Class
