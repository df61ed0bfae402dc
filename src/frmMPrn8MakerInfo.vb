' Lets the user edit the text of a grid of per-unit maker information, with an alignment code for
' each cell, and shows a preview document below the grid. The caller first passes record numbers
' and classification codes to gSetMKInfo, then calls FormLoad, which sizes the form and hides grid
' rows by classification, and then FormActivate, which reads or starts the record and fills the
' grid. Grid edits and the alignment option buttons write into PVTMKIData, and LeaveCell moves the
' button state to match the cell being entered. OK saves the record through FILMKI.MKIPUT and sets
' the status that GetEndStatus returns. When GBL_OldStyle is False, sheet column 0 holds read-only
' design values from mDispSpec and every data index is shifted down by one column.
Imports FarPoint.Win
Imports FarPoint.Win.Spread

Friend Class frmMPrn8MakerInfo
	Inherits System.Windows.Forms.Form
	
    Private PVT_Icon As Integer
    Private IsInitializing As Boolean
	
	'フォームを閉じられたかを返す
    Private PVTMKIData As typAcp.ACPMakerInfo '基本情報の作成者名等データ
    Private PVTDiscrimNo As Short '弁別番号
    Private PVTRoomRecNo As Short '室レコード番号
    Private PVTACPRecNo As Short '空調機レコード番号
    ''' <summary>
    ''' A value of 0 or less makes FormActivate start a blank record and pass this field to
    ''' MKIEmptyRecNoGet; cmdOK_Click saves at whatever value it then holds.
    ''' </summary>
    Private PVTMakerRecNo As Short 'メーカーのレコード位置
    Private PVTHoui As Short
    Private PVTSyurui As Short
    ''' <summary>
    ''' Packed classification code that mlGetSyukei splits into two-digit parts, the hundreds pair
    ''' and the last two digits.
    ''' </summary>
    Private PVTSyukei As Integer

    ''' <summary>
    ''' False after FormLoad and after Cancel, and True only once cmdOK_Click has run; the caller
    ''' reads it through GetEndStatus after the form closes.
    ''' </summary>
    Private PVT_LastCond As Boolean
    Public Property MKIData() As typAcp.ACPMakerInfo
        Get
            MKIData = PVTMKIData
        End Get
        Set(ByVal Value As typAcp.ACPMakerInfo)
            PVTMKIData = Value
        End Set
    End Property
    Public Property MKIRecNo() As Short
        Get
            MKIRecNo = PVTMakerRecNo
        End Get
        Set(ByVal Value As Short)
            PVTMakerRecNo = Value
        End Set
    End Property
    '作成者名入力画面を閉じる際に、前回入力していた作成者名を次回入力時に表示するかの情報
    'データ読込時に使用
    '基本情報の初版が作成された後(H09末)に作成したフォームなので、他のフォームと同様、
    'データ初期化役として使用。
    'データは、APDファイルに格納する。

    Private PVTFrmActivate As Short '初期処理時Checkイベント停止用
    ''' <summary>
    ''' Held at 1 only while spdMakerInfo_LeaveCellEvent sets the option buttons, so the alignment
    ''' handlers return instead of writing the old cell's codes back.
    ''' </summary>
    Private PVTLeaveCell As Short '===014 spdから移動中のCheckイベント停止用
    ''' <summary>
    ''' Ensures DPIUtil.AllResizeByDPI scales the controls once, even if FormLoad runs again on the
    ''' same instance.
    ''' </summary>
    Private PVTDPIResize As Boolean = False

    Public ReadOnly Property GetEndStatus() As Boolean
        Get
            GetEndStatus = PVT_LastCond
        End Get
    End Property

    ''' <summary>
    ''' Leaves PVT_LastCond False so the caller sees no save; PVTMKIData is not written.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        PVT_LastCond = False '===068
        Close()
    End Sub
    ''' <summary>
    ''' Must run before FormActivate, which reads these fields. piHoui, piSyurui and plSyukei arrive
    ''' as Integer, and the first two are narrowed into Short fields, so values outside the Short
    ''' range raise an overflow here.
    ''' </summary>
    Public Sub gSetMKInfo(ByVal piDiscrimNo As Short, ByVal piRoomRecNo As Short, ByVal piACPrecNo As Short, ByVal piMakerRecNo As Short, ByVal piHoui As Integer, ByVal piSyurui As Integer, ByVal plSyukei As Integer)
        Const msMod As String = "gSetMKInfo"
        GBLDebugTrace.ZZEnt(msMod)
        PVTDiscrimNo = piDiscrimNo
        PVTRoomRecNo = piRoomRecNo
        PVTACPRecNo = piACPrecNo
        PVTMakerRecNo = piMakerRecNo
        PVTHoui = piHoui
        PVTSyurui = piSyurui
        PVTSyukei = plSyukei
        GBLDebugTrace.ZZExit(msMod)
    End Sub

    ''' <summary>
    ''' Fills the grid from PVTMKIData and then places the cursor, so the option buttons show the
    ''' first cell's alignment; call it after FormLoad.
    ''' </summary>
    Public Sub FormActivate()
        Const msMod As String = "FormActivate"
        GBLDebugTrace.ZZEnt(msMod)
        Dim wRow As Short
        Dim wCol As Short

        Dim RtnCode As Short
        '内部データ初期化

        CrView1.ShowToolBars = 4
        Me.BringToFront()

        If PVTMakerRecNo > 0 Then
            ' A negative return skips the grid fill but still reaches the label, so PVTFrmActivate
            ' becomes 1 with an unfilled grid.
            RtnCode = FILMKI.MKIGET(PVTMKIData, PVTMakerRecNo)
            If RtnCode < 0 Then GoTo Exit_FORM_ACTIVATE
        Else
            ' New record: clearing the data and then stamping the identifiers from gSetMKInfo ties
            ' the saved record to its room and unit.
            PVTMKIData.ClearData()
            PVTMKIData.DiscrimNo = PVTDiscrimNo
            PVTMKIData.RoomRecNo = PVTRoomRecNo
            PVTMKIData.Houi = PVTHoui
            PVTMKIData.Syurui = PVTSyurui
            FILMKI.MKIEmptyRecNoGet(PVTMakerRecNo)
        End If

        ' The outer index walks the array's first dimension, which is the sheet column, so
        ' MakerInfo(2, 5) goes to sheet row 5, column 2 in the old layout and column 3 otherwise.
        For wRow = 0 To UBound(PVTMKIData.MakerInfo, 1)
            For wCol = 0 To UBound(PVTMKIData.MakerInfo, 2)
                If GBL_OldStyle Then
                    'Excelの場合
                    With spdMakerInfo_Sheet1.Cells(wCol, wRow)
                        .Text = RTrim(PVTMKIData.MakerInfo(wRow, wCol))
                        .HorizontalAlignment = miGetHPosOnSpd(PVTMKIData.HorizontalPos(wRow, wCol))
                        .VerticalAlignment = miGetVPosOnSpd(PVTMKIData.VerticalPos(wRow, wCol))
                    End With
                Else
                    ' In the shifted layout the last array column would fall one past the sheet,
                    ' so such cells are skipped.
                    If wRow + 1 < spdMakerInfo_Sheet1.ColumnCount Then
                        With spdMakerInfo_Sheet1.Cells(wCol, wRow + 1)
                            .Text = RTrim(PVTMKIData.MakerInfo(wRow, wCol))
                            .HorizontalAlignment = miGetHPosOnSpd(PVTMKIData.HorizontalPos(wRow, wCol))
                            .VerticalAlignment = miGetVPosOnSpd(PVTMKIData.VerticalPos(wRow, wCol))
                        End With
                    End If
                End If
            Next
        Next wRow
        '先頭行に移動し、イベントを発生させる。
        If GBL_OldStyle Then
            'Excelの場合
            spdMakerInfo_Sheet1.SetActiveCell(0, 0)
            ' Calls the leave-cell logic directly so the option buttons match cell (0, 0) before
            ' any user move.
            spdMakerInfo_LeaveCellEvent(0, 0)
        Else
            ' Column 0 is filled with design values, centred and locked, so the user cannot enter
            ' text where no data slot exists.
            Call mDispSpec()
            spdMakerInfo_Sheet1.Columns(0).HorizontalAlignment = CellHorizontalAlignment.Center
            spdMakerInfo_Sheet1.Columns(0).VerticalAlignment = CellVerticalAlignment.Center
            spdMakerInfo_Sheet1.LockBackColor = System.Drawing.ColorTranslator.FromOle(&H80FFFF)
            For wCol = 0 To UBound(PVTMKIData.MakerInfo, 2)
                spdMakerInfo_Sheet1.Cells(wCol, 0).Locked = True
            Next wCol
            ' Starts at column 1 because column 0 is locked and has no alignment data.
            spdMakerInfo_Sheet1.SetActiveCell(0, 1)
            spdMakerInfo_LeaveCellEvent(0, 1)
        End If
Exit_FORM_ACTIVATE:
        PVTFrmActivate = 1
        GBLDebugTrace.ZZExit(msMod)
    End Sub

    ''' <summary>
    ''' Sets up size, title, empty data and grid layout; gSetMKInfo must already have run because
    ''' mInitSpd reads PVTSyukei and PVTHoui.
    ''' </summary>
    Public Sub FormLoad()
        Const msMod As String = "FormLoad"
        GBLDebugTrace.ZZEnt(msMod)
        '内部データ初期化

        If PVTDPIResize = False Then
            DPIUtil.AllResizeByDPI(Me, False)
            PVTDPIResize = True
        End If

        ' 746 by 718 unscaled units is also the minimum that frmPreview_Resize enforces.
        Me.Width = 746 * DPIUtil.GBL_DPIFactorX
        Me.Height = 718 * DPIUtil.GBL_DPIFactorY

        If GBL_OldStyle Then
            Me.Text = "APAC-ACE 令和３年版 パッケージ形空気調和機 機器ごと(様式23～25,27～31)"
        Else
            Me.Text = "APAC-ACE 令和３年版 パッケージ形空気調和機 機器ごと(様式 機-028～機-029)"
        End If
        ' Gives PVTMKIData its arrays before FormActivate indexes them.
        PVTMKIData.Initialize()

        PVTFrmActivate = 0
        PVTLeaveCell = 0
        PVT_LastCond = False  '===068

        AppUtilForDotNet.Load_Image("icons-a.ico", Me.Icon)
        Me.Icon = Me.Icon

        'SPD設定
        mInitSpd()
        AppUtilForDotNet.setSPDDefaultCursor(spdMakerInfo)
        AppUtilForDotNet.setSPDInputMap(spdMakerInfo)

        AppUtilForDotNet.spdInitFor5_0J(Me, Me.Name)

        GBLDebugTrace.ZZExit(msMod)
    End Sub

    ''' <summary>
    ''' Formats the row header text for the classification from mlGetSyukei and shows only the rows
    ''' that MakerInfo.gMKIPrnInfo marks visible for it.
    ''' </summary>
    Private Sub mInitSpd()
        Const msMod As String = "mInitSpd"
        GBLDebugTrace.ZZEnt(msMod)
        Dim wSyukei As Integer
        Dim wRow As Short
        Dim wCol As Short
        Dim wVis As Boolean
        With spdMakerInfo_Sheet1
            .RowHeader.Columns(4).HorizontalAlignment = CellHorizontalAlignment.Right
            .RowHeader.Cells(18, 4).HorizontalAlignment = CellHorizontalAlignment.Left
            .RowHeader.Cells(19, 4).HorizontalAlignment = CellHorizontalAlignment.Left
            '形式行ですが、宙吊り行外への文字列のはみ出しをさせないために、型・形式を分けた
            'そのため、単なる文字列に見える文字列が増えたため、凡類が増える場合があるので、文字列の大きさを小さくした
            '20120618修正
            wSyukei = mlGetSyukei()
            ' Classification 1 gets a 7-point font in row 7's header.
            If wSyukei = 1 Then .RowHeader.Cells(7, 0).Font = New System.Drawing.Font(spdMakerInfo.Font.FontFamily, 7)

            ' Classifications 1 and 2 blank the row 33 header and draw a border on the row 31
            ' header instead.
            If wSyukei = 1 Or wSyukei = 2 Then
                .RowHeader.Cells(33, 0).Text = ""
                .RowHeader.Cells(31, 0).Border = New LineBorder(System.Drawing.SystemColors.WindowFrame, 1, False, False, True, False)
            Else
                .RowHeader.Cells(33, 0).Text = "備　　考"
            End If
            .RowHeader.Cells(28, 0).Font = New System.Drawing.Font(spdMakerInfo.Font.FontFamily, 9)

            For wRow = 0 To spdMakerInfo_Sheet1.RowCount - 1
                ' gMKIPrnInfo is indexed by the classification value, so a value of 0 from
                ' mlGetSyukei selects its first entry.
                wVis = MakerInfo.gMKIPrnInfo(wSyukei).RowVisible(wRow)
                .Rows(wRow).Visible = wVis
                For wCol = 0 To spdMakerInfo_Sheet1.ColumnCount - 1
                    ' Hidden rows get every cell locked and visible rows get every cell unlocked,
                    ' so the user can never reach hidden cells.
                    .Cells(wRow, wCol).Locked = Not wVis
                Next wCol
            Next wRow
        End With
        GBLDebugTrace.ZZExit(msMod)
    End Sub

    ''' <summary>
    ''' Example: PVTSyukei 10201 gives (10201 \ 100) Mod 100 = 2 and 10201 Mod 100 = 1, so the
    ''' result is 1; 102 gives 1 and 2, so the result is 2. For 3 the result depends on the room
    ''' record number and on PVTHoui = 50. Any other middle pair leaves the Integer default of 0.
    ''' </summary>
    Private Function mlGetSyukei() As Integer
        Dim wSyurui As Integer
        wSyurui = (PVTSyukei \ 100) Mod 100
        If wSyurui = 1 Or wSyurui = 2 Then   'ダクト用か同時冷暖型
            If (PVTSyukei Mod 100) = 1 Then  '同時冷暖型の場合、一次側
                mlGetSyukei = 1   'ダクト用
            Else
                mlGetSyukei = 2   'ダクト用(同時冷暖型)
            End If
        ElseIf wSyurui = 3 Then   'マルチパッケージタイプの内外両方の場合
            If PVTRoomRecNo > 0 Then
                mlGetSyukei = 3   '室内ユニット
            ElseIf PVTHoui = 50 Then
                mlGetSyukei = 5   '屋外ユニット
            Else
                mlGetSyukei = 4   '室内パッケージ
            End If
        End If
    End Function

    ''' <summary>
    ''' Maps a stored vertical code (0 centre, 1 top, 2 bottom) to the grid enum; any other code
    ''' returns 0.
    ''' </summary>
    Private Function miGetVPosOnSpd(ByVal piVal As Short) As Short

        Select Case piVal
            Case 0
                miGetVPosOnSpd = CellVerticalAlignment.Center
            Case 1
                miGetVPosOnSpd = CellVerticalAlignment.Top
            Case 2
                miGetVPosOnSpd = CellVerticalAlignment.Bottom
        End Select
    End Function
    ''' <summary>
    ''' Maps a stored horizontal code (0 centre, 1 left, 2 right) to the grid enum; any other code
    ''' returns 0.
    ''' </summary>
    Private Function miGetHPosOnSpd(ByVal piVal As Short) As Short

        Select Case piVal
            Case 0
                miGetHPosOnSpd = CellHorizontalAlignment.Center
            Case 1
                miGetHPosOnSpd = CellHorizontalAlignment.Left
            Case 2
                miGetHPosOnSpd = CellHorizontalAlignment.Right
        End Select
    End Function
    ''' <summary>
    ''' Inverse of miGetVPosOnSpd; alignments other than the three listed give 0.
    ''' </summary>
    Private Function miGetVPosOnData(ByVal piVal As Short) As Short

        Select Case piVal
            Case CellVerticalAlignment.Center
                miGetVPosOnData = 0
            Case CellVerticalAlignment.Top
                miGetVPosOnData = 1
            Case CellVerticalAlignment.Bottom
                miGetVPosOnData = 2
        End Select
    End Function
    ''' <summary>
    ''' Inverse of miGetHPosOnSpd; alignments other than the three listed give 0.
    ''' </summary>
    Private Function miGetHPosOnData(ByVal piVal As Short) As Short

        Select Case piVal
            Case CellHorizontalAlignment.Center
                miGetHPosOnData = 0
            Case CellHorizontalAlignment.Left
                miGetHPosOnData = 1
            Case CellHorizontalAlignment.Right
                miGetHPosOnData = 2
        End Select
    End Function
    ''' <summary>
    ''' Keeps the form at least 746 by 718 scaled units, caps the height at the screen's working
    ''' area, then refits the preview, the grid panel and the split. Minimized windows are left
    ''' alone.
    ''' </summary>
    Private Sub frmPreview_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
        If Not Me.WindowState = System.Windows.Forms.FormWindowState.Minimized Then
            If Me.Width < 746 * DPIUtil.GBL_DPIFactorX Then
                Me.Width = 746 * DPIUtil.GBL_DPIFactorX
            End If
            Dim hh As Integer = Me.Height
            If Me.Height < 718 * DPIUtil.GBL_DPIFactorY Then
                hh = 718 * DPIUtil.GBL_DPIFactorY
            End If
            If hh > System.Windows.Forms.Screen.GetWorkingArea(Me).Height Then
                hh = System.Windows.Forms.Screen.GetWorkingArea(Me).Height
            End If
            Me.Height = hh

            ' A 19-unit scaled margin is taken off the width, and the grid is centred horizontally
            ' in its panel.
            If (Me.Width - 19 * DPIUtil.GBL_DPIFactorX) > 0 Then
                CrView1.Width = Me.Width - 19 * DPIUtil.GBL_DPIFactorX
                pnlSpd.Width = CrView1.Width
                TabResize.gResizeTabSpreadH(pnlSpd, spdMakerInfo, pnlSpd.Width - 16, TabResize.glGetSpdMaxWidth(spdMakerInfo))
                spdMakerInfo.Left = (pnlSpd.Width - spdMakerInfo.Width) / 2
            End If

            ' A negative splitter top resets the grid panel to 275 so the top area is fully shown
            ' again.
            If Splitter1.Top < 0 Then
                pnlSpd.Height = 275       'システムメニュー全表示のため大きく
            End If
            ' Recomputes the grid and preview heights after every resize, not only after the
            ' splitter is dragged.
            Splitter1_SplitterMovedEvent()
        End If
    End Sub

    Private Sub spdMakerInfo_EditModeOff(ByVal sender As Object, ByVal e As System.EventArgs) Handles spdMakerInfo.EditModeOff
        On Error GoTo SOLDEVO_ERR
        Dim msMod As String = "frmMPrn8MakerInfo.spdMRoom_EditModeOff"
        GBLDebugTrace.ZZStart(msMod)
        ' After an edit ends, the active cell is passed to the leave-cell logic so the option
        ' buttons follow it.
        spd_CRPress(spdMakerInfo)
        spdMakerInfo_LeaveCellEvent(spdMakerInfo_Sheet1.ActiveRowIndex, spdMakerInfo_Sheet1.ActiveColumnIndex)
        Exit Sub
SOLDEVO_ERR:
        GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' Trims each edit to its field length and copies it into PVTMKIData at the mapped array slot.
    ''' </summary>
    Private Sub spdMakerInfo_Change(ByVal sender As Object, ByVal eventArgs As FarPoint.Win.Spread.ChangeEventArgs) Handles spdMakerInfo.Change
        On Error GoTo SOLDEVO_ERR
        Dim msMod As String = "frmMPrn8MakerInfo:spdMakerInfo_Change"
        GBLDebugTrace.ZZStart(msMod)
        Dim wInpData As String
        Dim wRow As Short
        Dim wCol As Short
        Dim wLen As Short
        wRow = CShort(eventArgs.Row)
        wCol = CShort(eventArgs.Column)
        '833 製造者、製造者記号欄の入力量が表示幅よりも大きい場合の処理にByteのデータを用いないように（表示幅32文字を超えると入力中にセル幅を大きくできることを利用）
        '2007.09.28 完成御検収チェックシート指摘反映
        If wRow = 0 Or wRow = 2 Then
            wLen = 32
        Else
            wLen = 16
        End If
        wInpData = RTrim(AppUtilForDotNet.MidB(spdMakerInfo_Sheet1.Cells(wRow, wCol).Text, 1, wLen))
        ' Writing the trimmed text back makes the grid show exactly what is stored.
        spdMakerInfo_Sheet1.Cells(wRow, wCol).Text = wInpData
        If GBL_OldStyle Then
            'Excelの場合
            PVTMKIData.MakerInfo(wCol, wRow) = wInpData
        Else
            PVTMKIData.MakerInfo(wCol - 1, wRow) = wInpData
        End If

        Exit Sub
SOLDEVO_ERR:
        GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' The alignment code is the index that GetObjectIndex takes from the sender's name. It is
    ''' applied to every visible cell of the selection, or to the active cell when there is no
    ''' selection, and is also written into PVTMKIData.
    ''' </summary>
    Private Sub _optHAlign_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _optHAlign_2.Click, _optHAlign_1.Click, _optHAlign_0.Click
        On Error GoTo SOLDEVO_ERR

        Dim msMod As String = "frmMPrn8MakerInfo:_optHAlign_CheckedChanged"
        GBLDebugTrace.ZZStart(msMod)

        Dim wRow As Short
        Dim wCol As Short
        Dim wAlign As Short
        Dim wRow1 As Short
        Dim wRow2 As Short
        Dim wCol1 As Short
        Dim wCol2 As Short

        If PVTFrmActivate = 0 Then  '自動的にClickイベントが発生する場合、なにもしない・・・・00 08/30
            Exit Sub
        End If
        '=== 014 spdから移動中のCheckイベント停止用 ===================================================
        If PVTLeaveCell = 1 Then  'spdから移動中・・・
            Exit Sub
        End If

        wAlign = AppUtilForDotNet.GetObjectIndex(CType(sender, Object).Name)
        If miGetRange(wRow1, wCol1, wRow2, wCol2) = 0 Then
            ' Column 0 has no data slot in the shifted layout, and starting at 1 avoids index -1.
            If Not GBL_OldStyle And wCol1 = 0 Then wCol1 = 1
            For wRow = wRow1 To wRow2
                For wCol = wCol1 To wCol2
                    ' Hidden rows are locked and unused for this classification, so they keep
                    ' their stored codes.
                    If spdMakerInfo_Sheet1.Rows(wRow).Visible Then
                        If GBL_OldStyle Then
                            PVTMKIData.HorizontalPos(wCol, wRow) = wAlign
                            spdMakerInfo_Sheet1.Cells(wRow, wCol).HorizontalAlignment = miGetHPosOnSpd(PVTMKIData.HorizontalPos(wCol, wRow))
                        Else
                            PVTMKIData.HorizontalPos(wCol - 1, wRow) = wAlign
                            spdMakerInfo_Sheet1.Cells(wRow, wCol).HorizontalAlignment = miGetHPosOnSpd(PVTMKIData.HorizontalPos(wCol - 1, wRow))
                        End If
                    End If
                Next wCol
            Next wRow

        Else   '変更画素が１つである場合
            ' Reached when miGetRange returns -1, meaning GetSelection(0) gave Nothing.
            wRow1 = spdMakerInfo_Sheet1.ActiveRowIndex
            wCol1 = spdMakerInfo_Sheet1.ActiveColumnIndex
            If GBL_OldStyle Then
                PVTMKIData.HorizontalPos(wCol1, wRow1) = wAlign
                spdMakerInfo_Sheet1.Cells(wRow1, wCol1).HorizontalAlignment = miGetHPosOnSpd(PVTMKIData.HorizontalPos(wCol1, wRow1))
            Else
                ' The spec column 0 is ignored here as well.
                If wCol1 > 0 Then
                    PVTMKIData.HorizontalPos(wCol1 - 1, wRow1) = wAlign
                    spdMakerInfo_Sheet1.Cells(wRow1, wCol1).HorizontalAlignment = miGetHPosOnSpd(PVTMKIData.HorizontalPos(wCol1 - 1, wRow1))
                End If
            End If
        End If
        Call mChangeOptImageH(wAlign)
        Exit Sub
SOLDEVO_ERR:
        GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' Same flow as _optHAlign_Click, for VerticalPos and the vertical option buttons.
    ''' </summary>
    Private Sub _optVAlign_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _optVAlign_2.Click, _optVAlign_1.Click, _optVAlign_0.Click
        On Error GoTo SOLDEVO_ERR
        Dim msMod As String = "frmMPrn8MakerInfo:_optVAlign_CheckedChanged"
        GBLDebugTrace.ZZStart(msMod)

        Dim wRow As Short
        Dim wCol As Short
        Dim wAlign As Short
        Dim wRow1 As Short
        Dim wRow2 As Short
        Dim wCol1 As Short
        Dim wCol2 As Short

        If PVTFrmActivate = 0 Then  '自動的にClickイベントが発生する場合、なにもしない・・・・00 08/30
            Exit Sub
        End If
        '=== 014 spdから移動中のCheckイベント停止用 ===================================================
        If PVTLeaveCell = 1 Then  'spdから移動中・・・
            Exit Sub
        End If

        wAlign = AppUtilForDotNet.GetObjectIndex(CType(sender, Object).Name)
        If miGetRange(wRow1, wCol1, wRow2, wCol2) = 0 Then
            If Not GBL_OldStyle And wCol1 = 0 Then wCol1 = 1
            For wRow = wRow1 To wRow2
                For wCol = wCol1 To wCol2
                    If spdMakerInfo_Sheet1.Rows(wRow).Visible Then
                        If GBL_OldStyle Then
                            PVTMKIData.VerticalPos(wCol, wRow) = wAlign
                            spdMakerInfo_Sheet1.Cells(wRow, wCol).VerticalAlignment = miGetHPosOnSpd(PVTMKIData.VerticalPos(wCol, wRow))
                        Else
                            PVTMKIData.VerticalPos(wCol - 1, wRow) = wAlign
                            spdMakerInfo_Sheet1.Cells(wRow, wCol).VerticalAlignment = miGetHPosOnSpd(PVTMKIData.VerticalPos(wCol - 1, wRow))
                        End If

                    End If
                Next wCol
            Next wRow
        Else   '変更画素が１つである場合
            wRow1 = CType(spdMakerInfo_Sheet1.ActiveRowIndex, Short)
            wCol1 = CType(spdMakerInfo_Sheet1.ActiveColumnIndex, Short)
            If GBL_OldStyle Then
                PVTMKIData.VerticalPos(wCol1, wRow1) = wAlign
                spdMakerInfo_Sheet1.Cells(wRow1, wCol1).VerticalAlignment = miGetHPosOnSpd(PVTMKIData.VerticalPos(wCol1, wRow1))
            Else
                If wCol1 > 0 Then
                    PVTMKIData.VerticalPos(wCol1 - 1, wRow1) = wAlign
                    spdMakerInfo_Sheet1.Cells(wRow1, wCol1).VerticalAlignment = miGetHPosOnSpd(PVTMKIData.VerticalPos(wCol1 - 1, wRow1))
                End If
            End If
        End If
        Call mChangeOptImageV(wAlign)
        Exit Sub
SOLDEVO_ERR:
        GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' Resets the three buttons to images 0 to 2, then gives the chosen one image index + 3; any
    ''' code outside 0 to 2 leaves none of them marked.
    ''' </summary>
    Private Sub mChangeOptImageH(ByVal piIndex As Short)

        _optHAlign_0.Image = ImageList1.Images(0)
        _optHAlign_1.Image = ImageList1.Images(1)
        _optHAlign_2.Image = ImageList1.Images(2)
        Select Case piIndex
            Case 0
                _optHAlign_0.Image = ImageList1.Images(3)
            Case 1
                _optHAlign_1.Image = ImageList1.Images(4)
            Case 2
                _optHAlign_2.Image = ImageList1.Images(5)
        End Select
    End Sub
    ''' <summary>
    ''' Vertical counterpart of mChangeOptImageH, using ImageList2.
    ''' </summary>
    Private Sub mChangeOptImageV(ByVal piIndex As Short)
        _optVAlign_0.Image = ImageList2.Images(0)
        _optVAlign_1.Image = ImageList2.Images(1)
        _optVAlign_2.Image = ImageList2.Images(2)
        Select Case piIndex
            Case 0
                _optVAlign_0.Image = ImageList2.Images(3)
            Case 1
                _optVAlign_1.Image = ImageList2.Images(4)
            Case 2
                _optVAlign_2.Image = ImageList2.Images(5)
        End Select
    End Sub

    ''' <summary>
    ''' Uses the cell being entered, not the one being left.
    ''' </summary>
    Private Sub spdMakerInfo_LeaveCell(ByVal sender As Object, ByVal eventArgs As FarPoint.Win.Spread.LeaveCellEventArgs) Handles spdMakerInfo.LeaveCell
        spdMakerInfo_LeaveCellEvent(eventArgs.NewRow, eventArgs.NewColumn)
    End Sub

    ''' <summary>
    ''' Reads the alignment codes of the given cell and checks the matching option buttons. Spec
    ''' column 0 in the shifted layout is shown as code 0.
    ''' </summary>
    Private Sub spdMakerInfo_LeaveCellEvent(ByVal piNewRow As Short, ByVal piNewCol As Short)
        On Error GoTo SOLDEVO_ERR
        Dim msMod As String = "frmMPrn8MakerInfo:spdMakerInfo_LeaveCell"
        GBLDebugTrace.ZZStart(msMod)
        Dim wNewCol As Short
        Dim wNewRow As Short
        Dim wPos As Integer

        ' Set before the Checked changes so the alignment handlers return early; it is cleared at
        ' the end.
        PVTLeaveCell = 1
        wNewCol = piNewCol
        wNewRow = piNewRow
        'カーソル位置のセルのアライメントコードを調査する。
        If GBL_OldStyle Then
            wPos = PVTMKIData.HorizontalPos(wNewCol, wNewRow)
        Else
            If wNewCol = 0 Then
                wPos = 0
            Else
                wPos = PVTMKIData.HorizontalPos(wNewCol - 1, wNewRow)
            End If
        End If

        Select Case wPos
            Case 0
                _optHAlign_0.Checked = True
            Case 1
                _optHAlign_1.Checked = True
            Case 2
                _optHAlign_2.Checked = True
        End Select
        Call mChangeOptImageH(wPos)
        If GBL_OldStyle Then
            wPos = PVTMKIData.VerticalPos(wNewCol, wNewRow)
        Else
            If wNewCol = 0 Then
                wPos = 0
            Else
                wPos = PVTMKIData.VerticalPos(wNewCol - 1, wNewRow)
            End If
        End If

        Select Case wPos
            Case 0
                _optVAlign_0.Checked = True
            Case 1
                _optVAlign_1.Checked = True
            Case 2
                _optVAlign_2.Checked = True
        End Select
        Call mChangeOptImageV(wPos)
        PVTLeaveCell = 0
        Exit Sub
SOLDEVO_ERR:
        GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' Rebuilds the preview file for the unit record PVTACPRecNo and reloads it into CrView1.
    ''' </summary>
    Private Sub cmdReLoad_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdReLoad.Click
        On Error GoTo SOLDEVO_ERR
        Dim msMod As String = "frmMPrn8MakerInfo:cmdReLoad_Click"
        GBLDebugTrace.ZZStart(msMod)
        Dim ret As Short
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        CrView1.SuspendLayout()

        ' Clearing the name first lets the viewer release the file before giCreateRSI writes it
        ' again.
        CrView1.DocumentFileName = ""
        ret = MakerInfo.giCreateRSI(PVTACPRecNo)
        ' A return of 0 loads the new file; 9 leaves the preview empty with no message; any other
        ' value reports failure.
        If ret = 0 Then
            CrView1.DocumentFileName = MakerInfo.MKInfoRSIPath
        ElseIf ret = 9 Then
        Else
            MsgBox("選択された空調機のプレビューファイルが作成できませんでした。", vbCritical, Me.Text)
        End If

        Me.Cursor = System.Windows.Forms.Cursors.Default
        CrView1.ResumeLayout()

        Exit Sub
SOLDEVO_ERR:
        ' The cursor and layout are restored on the error path as well, so the form is not left
        ' with a wait cursor.
        Me.Cursor = System.Windows.Forms.Cursors.Default
        CrView1.ResumeLayout()
        GBLDebugTrace.TraceBack()
    End Sub


    Private Sub frmMPrn8MakerInfo_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        On Error GoTo SOLDEVO_ERR
        Dim msMod As String = "frmMPrn8MakerInfo:frmMPrn8MakerInfo_Shown"
        GBLDebugTrace.ZZStart(msMod)

        ' Loads the preview once the form is first shown, from whatever file MKInfoRSIPath names
        ' at that moment.
        CrView1.DocumentFileName = MakerInfo.MKInfoRSIPath

        Exit Sub
SOLDEVO_ERR:
        GBLDebugTrace.TraceBack()
    End Sub


    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        On Error GoTo SOLDEVO_ERR
        Dim msMod As String = "frmMPrn8MakerInfo:cmdOK_Click"
        GBLDebugTrace.ZZStart(msMod)
        Dim ret As Short
        ' Saves at PVTMakerRecNo, which FormActivate set for new records, and then flags the
        ' active document as modified so it will be saved.
        ret = FILMKI.MKIPUT(PVTMKIData, PVTMakerRecNo)
        GBL_Appli.GetActiveDocument.ModifiedFlag = True

        '===068
        PVT_LastCond = True

        Close()
        Exit Sub
SOLDEVO_ERR:
        GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' Returns the bounds of the first selection through the ByRef arguments, with 0 on success.
    ''' When there is no selection it returns -1 and leaves the arguments unchanged. Example: Row 3
    ''' with RowCount 2 gives rows 3 to 4; Row -1 (whole columns selected) gives rows 0 to RowCount
    ''' - 1, and Column -1 is handled the same way.
    ''' </summary>
    Private Function miGetRange(ByRef piRow As Short, ByRef piCol As Short, ByRef piRow2 As Short, ByRef piCol2 As Short) As Short
        Dim SelectedCells As FarPoint.Win.Spread.Model.CellRange
        Const msMod As String = "miGetRange"
        miGetRange = -1

        GBLDebugTrace.ZZEnt(msMod)
        SelectedCells = spdMakerInfo_Sheet1.GetSelection(0)

        If SelectedCells Is Nothing Then
            Exit Function
        End If

        piRow = SelectedCells.Row
        '---行選択モード(セル入力は不可)
        '---列選択モード
        If piRow = -1 Then
            piRow = 0
            piRow2 = spdMakerInfo_Sheet1.RowCount - 1
        Else
            piRow2 = SelectedCells.Row + SelectedCells.RowCount - 1
        End If

        piCol = SelectedCells.Column
        If piCol = -1 Then
            piCol = 0
            piCol2 = spdMakerInfo_Sheet1.ColumnCount - 1
        Else
            piCol2 = SelectedCells.Column + SelectedCells.ColumnCount - 1
        End If

        miGetRange = 0

        GBLDebugTrace.ZZExit(msMod)

    End Function

    Private Sub Splitter1_SplitterMoved(ByVal sender As Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles Splitter1.SplitterMoved
        On Error GoTo SOLDEVO_ERR
        Dim msMod As String = "frmMPrn8MakerInfo:Splitter1_SplitterMoved"
        GBLDebugTrace.ZZStart(msMod)
        Splitter1_SplitterMovedEvent()
        Exit Sub
SOLDEVO_ERR:
        GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' Fits the grid into the space under the panel's top area, then gives the preview the form
    ''' height left after the panel, the splitter, the caption and 20 more units.
    ''' </summary>
    Private Sub Splitter1_SplitterMovedEvent()
        Const msMod As String = "Splitter1_SplitterMovedEvent"
        GBLDebugTrace.ZZEnt(msMod)

        spdMakerInfo.SuspendLayout()
        CrView1.SuspendLayout()

        mResizeSpreadV(spdMakerInfo, CInt(pnlSpd.Height - spdMakerInfo.Top - pnlUnderR.Height))
        CrView1.Height = Me.Height - pnlSpd.Height - Splitter1.Height - System.Windows.Forms.SystemInformation.CaptionHeight - 20

        spdMakerInfo.ResumeLayout()
        CrView1.ResumeLayout()

        GBLDebugTrace.ZZExit(msMod)

    End Sub

    ''' <summary>
    ''' Applies the height computed by mlGetResizedSpreadVHeight.
    ''' </summary>
    Public Sub mResizeSpreadV(ByRef poSpd As FarPoint.Win.Spread.FpSpread, ByVal plSpdAreaV As Integer)
        Const msMod As String = "mResizeSpreadV"
        GBLDebugTrace.ZZEnt(msMod)

        Dim swSpdHeight As Integer
        swSpdHeight = mlGetResizedSpreadVHeight(poSpd, plSpdAreaV)
        poSpd.Height = swSpdHeight
        GBLDebugTrace.ZZExit(msMod)
    End Sub

    ''' <summary>
    ''' Returns a grid height that shows whole default-height rows, no more than the visible rows
    ''' need, plus the column headers, the scroll bar and 2 units.
    ''' </summary>
    Public Function mlGetResizedSpreadVHeight(ByRef poSpd As FarPoint.Win.Spread.FpSpread, ByVal plSpdAreaV As Integer) As Integer
        Dim wHig As Integer
        Const msMod As String = "mlGetResizedSpreadVHeight"
        GBLDebugTrace.ZZEnt(msMod)

        Dim w_RowCount As Short = 0

        With poSpd.ActiveSheet
            'SPDの行固定部全表示高さ算出
            Dim w_Tate As Integer
            w_Tate = plSpdAreaV - 5    '少し余白を入れる

            '列固定部タイトルの高さ
            Dim tHig As Integer = 0
            Dim i As Short
            For i = 0 To .ColumnHeader.Rows.Count - 1
                tHig = tHig + .ColumnHeader.Rows(i).Height
            Next i
            ' The column header rows are taken off the area before counting rows.
            w_Tate = w_Tate - tHig

            '水平スクロールバーがあれば、その分高さを確保
            Dim l_ScrollBarHeight As Boolean
            Dim w_ScrH As Integer
            l_ScrollBarHeight = poSpd.HorizontalScrollBarPolicy <> ScrollBarPolicy.Never
            w_ScrH = CInt(IIf(l_ScrollBarHeight, System.Windows.Forms.SystemInformation.HorizontalScrollBarHeight, 0))
            w_Tate = w_Tate - w_ScrH

            '行数算出
            w_RowCount = CShort(Int(w_Tate / CInt(.Rows.Default.Height * DPIUtil.GBL_DPIFactorY)))
            Dim Gyou_Suu As Short
            Gyou_Suu = 0
            For i = 0 To .RowCount - 1
                If .Rows(i).Visible = True Then
                    '一次側行,二次側行

                    If CBool(i = 0) Or CBool(i = 2) Then
                        Gyou_Suu = Gyou_Suu + 2
                    Else
                        Gyou_Suu = Gyou_Suu + 1
                    End If
                End If
            Next i

            If w_RowCount > Gyou_Suu Then
                w_RowCount = Gyou_Suu
            End If

            wHig = w_RowCount * CInt(.Rows.Default.Height * DPIUtil.GBL_DPIFactorY) + tHig + w_ScrH + 2
        End With
        mlGetResizedSpreadVHeight = wHig
        GBLDebugTrace.ZZExit(msMod)
    End Function

    ''' <summary>
    ''' Overwrites every visible data cell and its PVTMKIData slot with generated text that starts
    ''' with the record number, the row and the column. Spec column 0 is skipped in the shifted
    ''' layout.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim wRow As Short
        Dim wCol As Short
        Dim wInp As String
        For wRow = 0 To spdMakerInfo_Sheet1.RowCount - 1
            For wCol = 0 To spdMakerInfo_Sheet1.ColumnCount - 1
                If spdMakerInfo_Sheet1.Rows(wRow).Visible AndAlso (GBL_OldStyle Or wCol > 0) Then
                    ' Fills each visible maker cell with text cut to the same 32 and 16 byte limits as
                    ' the Change handler.
                    wInp = AppUtilForDotNet.MidB(CStr(PVTMakerRecNo) & "_" & wRow & "_" & wCol & "_123456789012345678901234567890", 1, IIf(CBool(wRow = 0) Or CBool(wRow = 2), 32, 16))
                    spdMakerInfo_Sheet1.Cells(wRow, wCol).Text = wInp
                    ' Uses the same column shift as spdMakerInfo_Change, so the data matches the
                    ' grid.
                    PVTMKIData.MakerInfo(If(GBL_OldStyle, wCol, wCol - 1), wRow) = wInp
                End If
            Next wCol
        Next wRow
    End Sub

    ''' <summary>
    ''' Fills the read-only column 0 with design values for unit record PVTACPRecNo, read from the
    ''' working .ACP file; nothing is written when the record number is 0 or less. Rows are filled
    ''' or set to "－" depending on Syurui, Plan.Kata, EG and StSyurui.
    ''' </summary>
    Private Sub mDispSpec()
        Dim wACPInfo As typAcp.ACPInformRec
        Dim wACPMInfo As typAcp.ACPMInformRec
        Dim wStr As String
        Dim w As Short
        Dim i As Short
        Dim Hc As String
        Dim Kata As String
        Dim wStr1 As String
        Dim wStr2 As String
        Dim wStr3 As String
        Dim wIntWork As Integer
        Dim RtnCode As Short
        Dim wGASName(16) As String
        Dim wStrSyurui As String
        ' wGASName has slots 0 to 16 and is indexed by GASkind at row 20.
        Call MPrn_Multi_OutSide.gSetGasName(wGASName)
        wStrSyurui = "CK-1,CK-2,CK-4,CR,CRK,CIS,CID,WR,FRV,FRH,FIH,FIO,CIO"

        If PVTACPRecNo > 0 Then
            wACPInfo.Initialize()
            wACPMInfo.Initialize()
            RtnCode = FILOPEN.FileOpenMan(GBL_WorkingDirectory & ".ACP", "RAND_R", Len(wACPInfo))
            ' The same record number is read twice from the open file, once as ACPInformRec and
            ' once as ACPMInformRec, and the file is closed before any cell is written.
            FileGet(RtnCode, wACPInfo, PVTACPRecNo)
            FileGet(RtnCode, wACPMInfo, PVTACPRecNo)
            FileClose(RtnCode)
            With spdMakerInfo_Sheet1
                .Cells(0, 0).Text = "設 計 仕 様"
                .Cells(1, 0).Text = ""

                If wACPInfo.Syurui = 5 And (wACPInfo.RoomRecNo <> 0 Or wACPInfo.houi = 50) Then 'マルチパッケージの室内、外ユニットの場合
                    ' Evaluates to Plan.Kata, the position in wStrSyurui that Strf_.MidDelim uses
                    ' to pick the type code.
                    w = CShort(wACPMInfo.Plan.Kata - 1 + 1)
                    Kata = RTrim(Strf_.MidDelim(wStrSyurui, w))
                    Call MLTKATA(Kata, Hc, wStr)
                    wStr = wStr & "(" & Kata & ")"
                    ' Centres Hc in 16 by KlenB width, then cuts it to 16. Example: a width of 9
                    ' gives (16 - 9) / 2 = 3.5, which converts to 4 under round-half-to-even, so 4
                    ' + 9 + 4 = 17 is trimmed to 16.
                    wStr1 = Space((16 - KlenB(Hc)) / 2) & Hc & Space((16 - KlenB(Hc)) / 2)
                    w = 16
                    wStr1 = Strf_.KLeft(wStr1, w)
                    wStr2 = wStr
                    .Cells(2, 0).Text = wStr1 & vbLf & wStr2
                Else
                    ' Syurui 5 with RoomRecNo 0 and houi other than 50 leaves row 2 unchanged.
                    If wACPInfo.Syurui = 5 And wACPInfo.RoomRecNo = 0 Then
                    Else
                        '室内ユニットでない場合
                        wStr = PACKATA(wACPInfo.Syurui, wACPInfo.Plan.Kata)
                        ' Splits the PACKATA text before "(": Hc drops the character just before
                        ' it, and wStr3 starts at it. Example: "ABC (X)" gives w = 5, Hc = "ABC"
                        ' and wStr3 = "(X)". If any prefix exceeds 14 by KlenB width, the split
                        ' moves to that point instead.
                        w = InStr(wStr, "(")
                        If w > 0 Then
                            Hc = Microsoft.VisualBasic.Left(wStr, w - 2)
                            wStr3 = RTrim(Microsoft.VisualBasic.Mid(wStr, w))
                            For i = 1 To w - 2
                                wStr2 = Microsoft.VisualBasic.Left(wStr, i)
                                If KlenB(wStr2) > 14 Then
                                    Hc = Microsoft.VisualBasic.Left(wStr, i - 1)
                                    wStr3 = Microsoft.VisualBasic.Mid(wStr, i)
                                    Exit For
                                End If
                            Next i
                            ' Each line is indented by half the room left in 14 characters,
                            ' measured with Len here rather than KlenB.
                            wStr1 = Space((14 - Len(Hc)) / 2) & Hc
                            wStr2 = Space((14 - Len(wStr3)) / 2) & wStr3
                            .Cells(2, 0).Text = wStr1 & vbLf & wStr2
                        Else            'W_583 防止20100617
                            .Cells(2, 0).Text = Trim(wStr)
                        End If
                    End If
                End If
                If wACPInfo.Syurui = 5 Then 'マルチパッケージの場合
                    wIntWork = wACPMInfo.MachineM.CapaC
                    .Cells(3, 0).Text = Strf_.Strf(W_to_kW(wIntWork), 8, 1)
                Else
                    .Cells(3, 0).Text = Strf_.Strf(W_to_kW(wACPInfo.Machine.rHc), 8, 1)
                End If
                ' Right-aligns the formatted value in an 8-character field; Trim first removes the
                ' padding that StrB adds.
                .Cells(7, 0).Text = Microsoft.VisualBasic.Right(Space(8) & Trim(Strf_.StrB(wACPInfo.Machine.CompreskW, 8, 2)), 8)
                wStr = COMPCTL(wACPInfo.Machine.CompresCTL)
                .Cells(8, 0).Text = wStr
                wStr = COMPPOS(wACPInfo.Machine.CompresPos)
                .Cells(9, 0).Text = wStr
                .Cells(14, 0).Text = Strf_.Strf(wACPInfo.Plan.VeQ, 8, 0)

                Select Case wACPInfo.Syurui
                    Case 1
                        .Cells(10, 0).Text = Strf_.Strf(wACPInfo.Plan.VekW, 8, 2)
                    Case 2, 3
                        Select Case wACPInfo.Plan.Kata
                            Case 2
                                .Cells(15, 0).Text = Strf_.Strf(wACPInfo.Plan.VeP, 8, 0)
                            Case Else
                                .Cells(15, 0).Text = "－"
                        End Select
                    Case 4
                        Select Case wACPInfo.Plan.Kata
                            Case 2
                                .Cells(15, 0).Text = Strf_.Strf(wACPInfo.Plan.VeP, 8, 0)
                            Case Else
                                .Cells(15, 0).Text = "－"
                        End Select
                    Case 5
                        Select Case wACPMInfo.Plan.Kata
                            Case 6, 7, 12, 13
                                .Cells(15, 0).Text = Strf_.Strf(wACPInfo.Plan.VeP, 8, 1)
                            Case Else
                                .Cells(15, 0).Text = "－"
                        End Select
                End Select
                Select Case wACPInfo.Syurui
                    Case 1 '同時冷暖
                        .Cells(11, 0).Text = Strf_.Strf(wACPInfo.Plan.VeQ, 8, 0)
                    Case 5 'マルチパッケージの場合
                        If wACPMInfo.MachineM.VeMotor = 2 Then '機外静圧有 2004 03 24
                            ' A VeMotor value of 2 widens the field to 11 characters and appends
                            ' "×2".
                            .Cells(13, 0).Text = Microsoft.VisualBasic.Right(Space(11) & Trim(Strf_.StrB(wACPMInfo.Plan.VekW, 11, 2)), 11) & "×2"
                        Else
                            .Cells(13, 0).Text = Microsoft.VisualBasic.Right(Space(8) & Trim(Strf_.StrB(wACPMInfo.Plan.VekW, 8, 2)), 8)
                        End If
                    Case Else
                        .Cells(13, 0).Text = Microsoft.VisualBasic.Right(Space(8) & Trim(Strf_.StrB(wACPInfo.Plan.VekW, 8, 2)), 8)
                        .Cells(16, 0).Text = Microsoft.VisualBasic.Right(Space(8) & Trim(Strf_.StrB(wACPInfo.Machine.VeOkW, 8, 2)), 8)
                End Select
                ' Multi-package record that is neither a room unit nor houi 50; the gas rows are
                ' filled only when Plan.EG is 1.
                If wACPInfo.Syurui = 5 And wACPInfo.RoomRecNo = 0 And Not wACPInfo.houi = 50 Then
                    .Cells(17, 0).Text = Strf_.Strf(wACPMInfo.MachineM.VeOkW, 8, 2)
                    If wACPMInfo.Plan.EG = 1 Then
                        .Cells(18, 0).Text = Strf_.Strf(wACPMInfo.MachineM.GASshouhiC, 8, 2)
                    Else
                        .Cells(18, 0).Text = "－"
                    End If
                    If wACPMInfo.Plan.EG = 1 Then
                        .Cells(19, 0).Text = Strf_.Strf(wACPMInfo.MachineM.GASshouhiH, 8, 2)
                    Else
                        .Cells(19, 0).Text = "－"
                    End If
                    If wACPMInfo.Plan.EG = 1 Then
                        .Cells(20, 0).Text = wGASName(wACPMInfo.MachineM.GASkind)
                    Else
                        .Cells(20, 0).Text = "－"
                    End If
                End If
                If wACPInfo.Syurui = 5 Then 'マルチパッケージの場合
                    wIntWork = wACPMInfo.MachineM.CapaH
                    .Cells(21, 0).Text = Strf_.Strf(W_to_kW(wIntWork), 8, 1)
                Else
                    If Not wACPInfo.Syurui = 2 Then
                        .Cells(21, 0).Text = Strf_.Strf(W_to_kW(wACPInfo.Machine.rHh), 8, 1)
                    End If
                End If
                If wACPInfo.Syurui = 1 Then '同時冷暖
                    .Cells(22, 0).Text = HTSYURUI(1, wACPInfo.Plan.Hojo)
                Else
                    If Not wACPInfo.Syurui = 2 Then
                        .Cells(22, 0).Text = HTSYURUI(0, wACPInfo.Plan.Hojo)
                    End If
                End If
                ' Rows 23 to 27 get "－" unless Syurui is 1 or 2, in which case they keep their
                ' earlier text.
                If wACPInfo.Syurui = 1 Or wACPInfo.Syurui = 2 Then
                Else
                    .Cells(23, 0).Text = "－"
                End If
                If wACPInfo.Syurui = 1 Or wACPInfo.Syurui = 2 Then
                Else
                    .Cells(24, 0).Text = "－"
                    .Cells(25, 0).Text = "－"
                End If
                If wACPInfo.Syurui = 1 Or wACPInfo.Syurui = 2 Then
                Else
                    .Cells(26, 0).Text = "－"
                End If
                If wACPInfo.Syurui = 1 Or wACPInfo.Syurui = 2 Then
                Else
                    .Cells(27, 0).Text = "－"
                End If

                ' Syurui 2 leaves rows 28 to 30 untouched. StSyurui 1 to 4 fills row 29, only 2 to
                ' 4 fill row 30, and every other value gets "－".
                If Not wACPInfo.Syurui = 2 Then
                    .Cells(28, 0).Text = Trim(STKATA(1, 1, wACPInfo.Plan.StSyurui))
                    Select Case wACPInfo.Plan.StSyurui
                        Case 1, 2, 3, 4
                            If wACPInfo.Syurui = 5 Then 'マルチパッケージの場合
                                .Cells(29, 0).Text = Strf_.Strf(wACPMInfo.MachineM.Steam, 8, 1)
                            Else
                                .Cells(29, 0).Text = Strf_.Strf(wACPInfo.Machine.Steam, 8, 1)
                            End If
                        Case Else
                            .Cells(29, 0).Text = "－"
                    End Select
                    Select Case wACPInfo.Plan.StSyurui
                        Case 2, 3, 4
                            If wACPInfo.Syurui = 5 Then 'マルチパッケージの場合
                                .Cells(30, 0).Text = Strf_.Strf(wACPMInfo.MachineM.StkW, 8, 2)
                            Else
                                .Cells(30, 0).Text = Strf_.Strf(wACPInfo.Machine.StkW, 8, 2)
                            End If
                        Case Else
                            .Cells(30, 0).Text = "－"
                    End Select
                End If

            End With

        End If

    End Sub

    ''' <summary>
    ''' Passes 2 and True on focus and 1 and False on losing it, to mark the grid as focused.
    ''' </summary>
    Private Sub spdMakerInfo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles spdMakerInfo.GotFocus
        AppUtilForDotNet.gSetSpdFocusLine(sender, 2, True)
    End Sub

    Private Sub spdMakerInfo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles spdMakerInfo.LostFocus
        AppUtilForDotNet.gSetSpdFocusLine(sender, 1, False)
    End Sub
End Class
