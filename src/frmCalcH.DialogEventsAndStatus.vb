' Lets the user pick one pair of condition rows, an sr row and a wr row, from one of three
' spreadsheet tabs, and hands that pick back to the caller. The caller sets callFrom and then runs
' FormLoad, which sizes the form, chooses the visible tabs and fills the general-master grid from
' Gbl_OND.Gbl_Mech_PlanCondMan. The first Activated event preselects the first row pair in each
' grid, and the radio buttons move that selection. OK or Cancel records PVT_LastCond and closes
' the form, after which GetEndStatus reads the chosen cells into its ByRef arguments.
Option Strict Off
Option Explicit On
Partial Friend Class frmCalcH
	Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナによって生成されたコード "
    Public WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Public WithEvents _Option2_0 As System.Windows.Forms.RadioButton
    Public WithEvents _Option2_1 As System.Windows.Forms.RadioButton
    Public WithEvents _Option2_2 As System.Windows.Forms.RadioButton
    Public WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents _Option1_2 As System.Windows.Forms.RadioButton
    Public WithEvents _Option1_3 As System.Windows.Forms.RadioButton
	Public WithEvents _Option1_0 As System.Windows.Forms.RadioButton
	Public WithEvents _Option1_1 As System.Windows.Forms.RadioButton
#End Region 

	'センター端末の最低支持バージョンのExec機能に
	'組込む場合のフラグ
	'デバッグ用
    Public Property gbIsExecActivated() As Boolean
		Get
            AppMain.GBLDebugTrace.ZZEnt(Me.Name & ".gbIsExecActivated_Get")
            ' Reads and writes the same flag that frmCalcH_Activated tests. Setting it True before
            ' the first activation means FormActivate never runs, and setting it False makes the
            ' next activation run it again.
            gbIsExecActivated = PVT_IsExecActivated
            AppMain.GBLDebugTrace.ZZExit(Me.Name & ".gbIsExecActivated_Get")
		End Get
		Set(ByVal Value As Boolean)
            AppMain.GBLDebugTrace.ZZEnt(Me.Name & ".gbIsExecActivated_Set")
            PVT_IsExecActivated = Value
            AppMain.GBLDebugTrace.ZZExit(Me.Name & ".gbIsExecActivated_Set")
		End Set
    End Property

    ''' <summary>
    ''' Backs Call_From, which displayTabs and setDataGenMasterTab read inside FormLoad, so it must
    ''' be set before FormLoad. A value of 1 hides tab 1 and leaves the general-master grid
    ''' unfilled.
    ''' </summary>
    Public Property callFrom() As Integer
        Get
            AppMain.GBLDebugTrace.ZZEnt(Me.Name & ".callFrom_Get")
            callFrom = Call_From
            AppMain.GBLDebugTrace.ZZExit(Me.Name & ".callFrom_Get")
        End Get
        Set(ByVal Value As Integer)
            AppMain.GBLDebugTrace.ZZEnt(Me.Name & ".callFrom_Set")
            Call_From = Value
            AppMain.GBLDebugTrace.ZZExit(Me.Name & ".callFrom_Set")
        End Set
    End Property
    Private Sub cmdCANCEL_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCANCEL.Click
        AppMain.GBLDebugTrace.ZZStart("frmCalcH cmdCANCEL_Click")
        ' False makes GetEndStatus zero all twelve outputs and return False. Closing the window by
        ' any other means does not pass through this handler.
        PVT_LastCond = False
        Me.Close()
    End Sub


    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        AppMain.GBLDebugTrace.ZZStart("frmCalcH cmdOK_Click")
        ' True makes GetEndStatus read the row pair selected on the current tab.
        PVT_LastCond = True
        Me.Close()
    End Sub

	Private Sub frmCalcH_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
        'センター端末の最低支持バージョンのExec機能に
        '組込む場合はここにInitのコールを置く

        If Not (PVT_IsExecActivated) Then

            PVT_IsExecActivated = True
            FormActivate()

        End If
	End Sub

	Private Sub FormActivate()
        AppMain.GBLDebugTrace.ZZStart("frmCalcH Form_Activate")

        ' Selects two rows starting at row 0 across every column, which is the pair GetEndStatus
        ' reads when Option1(0) is checked.
        With spdInpSitsnai
            .SuspendLayout()
            spdInpSitsnai_Sheet1.ClearSelection()
            spdInpSitsnai_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.MultiSelect
            spdInpSitsnai_Sheet1.AddSelection(0, 0, 2, spdInpSitsnai_Sheet1.ColumnCount)
            .ResumeLayout()
        End With

        Option1(0).Focus()

        ' If Option1_CheckedChanged is attached, checking this button reselects the same rows 0
        ' and 1.
        Option1(0).Checked = True

        With spdGenMaster
            .SuspendLayout()
            spdGenMaster_Sheet1.ClearSelection()
            spdGenMaster_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.MultiSelect
            spdGenMaster_Sheet1.AddSelection(0, 0, 2, spdGenMaster_Sheet1.ColumnCount)
            .ResumeLayout()
        End With

        With spdStandRoom
            .SuspendLayout()
            spdStandRoom_Sheet1.ClearSelection()
            ' Each row of this grid holds a whole condition, so only one row is selected instead
            ' of a pair.
            spdStandRoom_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.SingleSelect
            spdStandRoom_Sheet1.AddSelection(0, 0, 1, spdStandRoom_Sheet1.ColumnCount)
            .ResumeLayout()
        End With

        displayTabWithSuitableData()

	End Sub

    Public Sub FormLoad()
        AppMain.GBLDebugTrace.ZZStart("frmCalcH Form_Load")

        ' Runs before setDataGenMasterTab, which indexes Option2.
        Call mInitCtrlArray()
        '96/10/3追加
        If Not PVTDPIResize Then
            ' PVTDPIResize limits the DPI scaling to the first call, so calling FormLoad again
            ' does not scale the controls a second time.
            DPIUtil.AllResizeByDPI(Me, True)
            ' 恐らく必要以上にコントロールをResizeする処理は避けないといけない
            PVTDPIResize = True
        End If

        ' The manager must exist before displayTabs, which uses it to hide and show pages.
        _tabPageManager = New AppUtilForDotNet.TabPageManager(tabs)
        displayTabs()
        ' 各種定常データの初期設定
        setDataGenMasterTab()
        'スプレッドカーソル初期設定
        setSPDCursor()
        '入力マップ編集(Tabキー追加)
        setSPDInputMapTabKill()
        ' ヘッダー文字列改行設定
        setSPDHeaderMultiLine()

        ' (SPを除いたコントロールの)スプレッドの制御コマンドと列固定等の設定とディフォルトのExcel出力
        Call AppUtilForDotNet.spdInitFor5_0J(Me, Me.Name)

        ' 2016/05/27 スーパー個別タスク（レスポンス対応 その2） --- START
        Me.Height = (cmdCANCEL.Bottom + 70) * DPIUtil.GBL_DPIFactorY
        ' 2016/05/27 スーパー個別タスク（レスポンス対応 その2） --- End

    End Sub
    '
	Private Sub Option1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        ' eventSender is late-bound under Option Strict Off, so .Checked is read at run time.
        ' Unchecking a button also raises this event, and this test skips that case.
        If eventSender.Checked Then
            Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(eventSender)

            Dim spdRow As Integer
            AppMain.GBLDebugTrace.ZZStart("frmCalcH Option1_Click")
            ' Maps each button to the first of its two rows. For example, index 2 gives spdRow 5,
            ' so AddSelection starts at row 4 and covers rows 4 and 5, the rows GetEndStatus reads
            ' for Option1(2). Any index above 2 selects rows 6 and 7.
            Select Case Index
                Case 0 : spdRow = 1
                Case 1 : spdRow = 3
                Case 2 : spdRow = 5
                Case Else : spdRow = 7
            End Select

            With spdInpSitsnai
                .SuspendLayout()
                spdInpSitsnai_Sheet1.ClearSelection()
                spdInpSitsnai_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.MultiSelect
                spdInpSitsnai_Sheet1.AddSelection(spdRow - 1, 0, 2, spdInpSitsnai_Sheet1.ColumnCount)
                .ResumeLayout()
            End With
        End If
    End Sub

    Private Sub Option2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        If eventSender.Checked Then
            Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(eventSender)

            Dim spdRow As Integer
            AppMain.GBLDebugTrace.ZZStart("frmCalcH Option2_Click")
            ' Indexes 0 to 2 map to rows 0–1, 2–3 and 4–5, and any other index falls back to rows
            ' 0–1. setDataGenMasterTab packs the data so that button i and rows 2i and 2i+1
            ' describe the same condition.
            Select Case Index
                Case 0 : spdRow = 1
                Case 1 : spdRow = 3
                Case 2 : spdRow = 5
                Case Else : spdRow = 1
            End Select

            With spdGenMaster
                .SuspendLayout()
                spdGenMaster_Sheet1.ClearSelection()
                spdGenMaster_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.MultiSelect
                spdGenMaster_Sheet1.AddSelection(spdRow - 1, 0, 2, spdGenMaster_Sheet1.ColumnCount)
                .ResumeLayout()
            End With
        End If
    End Sub

    Function GetEndStatus(ByRef srDB As Single, ByRef srWB As Single, ByRef srDP As Single, ByRef srRH As Short, ByRef SRH As Single, ByRef srx As Single, ByRef wrDB As Single, ByRef wrWB As Single, ByRef wrDP As Single, ByRef wrRH As Short, ByRef WRH As Single, ByRef wrx As Single) As Boolean
        ' Call this after the dialog closes. It returns PVT_LastCond. On Cancel, all twelve
        ' outputs are zero; on OK, the selected tab decides which grid and rows supply the values.
        AppMain.GBLDebugTrace.ZZEnt("GetEndStatus")
        Dim spdRow As Integer
        Dim RetV As Object
        Dim wCnt As Integer
        If PVT_LastCond Then
            If tabs.SelectedIndex = 0 Then
                If Option1(0).Checked Then : spdRow = 0
                ElseIf Option1(1).Checked Then : spdRow = 2
                ElseIf Option1(2).Checked Then : spdRow = 4
                Else : spdRow = 6
                End If
                '入力指示の場合
                RetV = spdInpSitsnai_Sheet1.Cells(spdRow, 1).Text
                ' RetV holds cell text as Object, and under Option Strict Off each assignment
                ' converts that text to the target's type at run time. Non-numeric text therefore
                ' raises a conversion error, and the Short targets srRH and wrRH are rounded, so
                ' 45.6 becomes 46. Columns map as follows: 1 to srDB, 5 to srWB, 6 to srDP, 2 to
                ' srRH, 3 to SRH and 4 to srx. The row below fills the wr values the same way.
                srDB = RetV
                RetV = spdInpSitsnai_Sheet1.Cells(spdRow, 5).Text
                srWB = RetV
                RetV = spdInpSitsnai_Sheet1.Cells(spdRow, 6).Text
                srDP = RetV
                RetV = spdInpSitsnai_Sheet1.Cells(spdRow, 2).Text
                srRH = RetV
                RetV = spdInpSitsnai_Sheet1.Cells(spdRow, 3).Text
                SRH = RetV
                RetV = spdInpSitsnai_Sheet1.Cells(spdRow, 4).Text
                srx = RetV
                RetV = spdInpSitsnai_Sheet1.Cells(spdRow + 1, 1).Text
                wrDB = RetV
                RetV = spdInpSitsnai_Sheet1.Cells(spdRow + 1, 5).Text
                wrWB = RetV
                RetV = spdInpSitsnai_Sheet1.Cells(spdRow + 1, 6).Text
                wrDP = RetV
                RetV = spdInpSitsnai_Sheet1.Cells(spdRow + 1, 2).Text
                wrRH = RetV
                RetV = spdInpSitsnai_Sheet1.Cells(spdRow + 1, 3).Text
                WRH = RetV
                RetV = spdInpSitsnai_Sheet1.Cells(spdRow + 1, 4).Text
                wrx = RetV
            ElseIf tabs.SelectedIndex = 1 Then
                '一般マスタの場合
                If Option2(0).Checked Then : spdRow = 0
                ElseIf Option2(1).Checked Then : spdRow = 2
                Else : spdRow = 4
                End If
                ' Uses the same column mapping as the input grid. The button-to-row mapping
                ' matches Option2_CheckedChanged, where index 2 or higher gives row 4.
                RetV = spdGenMaster_Sheet1.Cells(spdRow, 1).Text
                srDB = RetV
                RetV = spdGenMaster_Sheet1.Cells(spdRow, 5).Text
                srWB = RetV
                RetV = spdGenMaster_Sheet1.Cells(spdRow, 6).Text
                srDP = RetV
                RetV = spdGenMaster_Sheet1.Cells(spdRow, 2).Text
                srRH = RetV
                RetV = spdGenMaster_Sheet1.Cells(spdRow, 3).Text
                SRH = RetV
                RetV = spdGenMaster_Sheet1.Cells(spdRow, 4).Text
                srx = RetV
                RetV = spdGenMaster_Sheet1.Cells(spdRow + 1, 1).Text
                wrDB = RetV
                RetV = spdGenMaster_Sheet1.Cells(spdRow + 1, 5).Text
                wrWB = RetV
                RetV = spdGenMaster_Sheet1.Cells(spdRow + 1, 6).Text
                wrDP = RetV
                RetV = spdGenMaster_Sheet1.Cells(spdRow + 1, 2).Text
                wrRH = RetV
                RetV = spdGenMaster_Sheet1.Cells(spdRow + 1, 3).Text
                WRH = RetV
                RetV = spdGenMaster_Sheet1.Cells(spdRow + 1, 4).Text
                wrx = RetV
            ElseIf tabs.SelectedIndex = 2 Then
                '標準条件の場合
                'Selectされた行のインデックスを取得する。
                spdRow = -1
                ' Scans for the first selected row. spdRow stays -1 if no row is selected.
                For wCnt = 0 To spdStandRoom_Sheet1.RowCount()
                    If (spdStandRoom_Sheet1.IsSelected(wCnt, spdStandRoom_Sheet1.ColumnCount)) Then
                        spdRow = wCnt
                        Exit For
                    End If
                Next
                If spdRow > -1 Then
                    ' A single row carries both halves: columns 1–4 fill the sr values and columns
                    ' 5–8 the wr values. This grid has no WB or DP columns, so those four outputs
                    ' are set to zero.
                    RetV = spdStandRoom_Sheet1.Cells(spdRow, 1).Text
                    srDB = RetV
                    srWB = 0
                    srDP = 0
                    RetV = spdStandRoom_Sheet1.Cells(spdRow, 2).Text
                    srRH = RetV
                    RetV = spdStandRoom_Sheet1.Cells(spdRow, 3).Text
                    SRH = RetV
                    RetV = spdStandRoom_Sheet1.Cells(spdRow, 4).Text
                    srx = RetV
                    RetV = spdStandRoom_Sheet1.Cells(spdRow, 5).Text
                    wrDB = RetV
                    RetV = spdStandRoom_Sheet1.Cells(spdRow, 6).Text
                    wrRH = RetV
                    RetV = spdStandRoom_Sheet1.Cells(spdRow, 7).Text
                    WRH = RetV
                    RetV = spdStandRoom_Sheet1.Cells(spdRow, 8).Text
                    wrx = RetV
                    wrWB = 0
                    wrDP = 0
                Else
                    ' With no selected row, every output is zero even though the function still
                    ' returns True.
                    srDB = 0 : srWB = 0 : srDP = 0 : srRH = 0 : SRH = 0 : srx = 0
                    wrDB = 0 : wrWB = 0 : wrDP = 0 : wrRH = 0 : WRH = 0 : wrx = 0
                End If
            End If
        Else
            '205/9/16
            srDB = 0 : srWB = 0 : srDP = 0 : srRH = 0 : SRH = 0 : srx = 0
            wrDB = 0 : wrWB = 0 : wrDP = 0 : wrRH = 0 : WRH = 0 : wrx = 0
        End If
        GetEndStatus = PVT_LastCond
        AppMain.GBLDebugTrace.ZZExit("GetEndStatus")
    End Function

    Private Sub setSPDCursor()

        Call AppUtilForDotNet.setSPDDefaultCursor(spdInpSitsnai)
        Call AppUtilForDotNet.setSPDDefaultCursor(spdGenMaster)
        Call AppUtilForDotNet.setSPDDefaultCursor(spdStandRoom)
    End Sub
    Private Sub setSPDInputMapTabKill()

        Call AppUtilForDotNet.setSPDInputMap(spdInpSitsnai)
        Call AppUtilForDotNet.setSPDInputMap(spdGenMaster)
        Call AppUtilForDotNet.setSPDInputMap(spdStandRoom)
    End Sub


    Private Sub setSPDHeaderMultiLine()

        ' vbCrLf splits each header into a label line and a unit line. Only the first four columns
        ' of the input grid are changed.
        spdInpSitsnai_Sheet1.ColumnHeader.Cells(0, 1).Text = "乾球温度" & vbCrLf & "[℃]"
        spdInpSitsnai_Sheet1.ColumnHeader.Cells(0, 2).Text = "相対湿度" & vbCrLf & "[％]"
        spdInpSitsnai_Sheet1.ColumnHeader.Cells(0, 3).Text = "比ｴﾝﾀﾙﾋﾟｰ" & vbCrLf & "[kJ/kg(DA)]"
        spdInpSitsnai_Sheet1.ColumnHeader.Cells(0, 4).Text = "絶対湿度" & vbCrLf & "[kg/kg(DA)]"

    End Sub
    Private Sub displayTabs()
        'Add 2006/04/04

        If tabs.TabCount < 3 Then
            ' With fewer than three tab pages, nothing is hidden and Call_From is ignored.
            Exit Sub
        End If

        ' Once three pages exist, page 2 is always hidden here.
        _tabPageManager.ChangeTabPageVisible(2, False)
        '表示/Hide



        If Call_From = 1 Then
            ' This matches setDataGenMasterTab, which leaves the general-master grid empty when
            ' Call_From is 1.
            _tabPageManager.ChangeTabPageVisible(1, False)
        Else
            _tabPageManager.ChangeTabPageVisible(1, True)
        End If

    End Sub

    Private Sub setDataGenMasterTab()
        '一般条件をスプレッドに表示する
        AppMain.GBLDebugTrace.ZZEnt("setDataGenMasterTab")
        Dim wCnt As Integer
        Dim wCnt2 As Integer
        Dim wDiffCount As Short

        wDiffCount = 0
        ' The early exit leaves every general-master row, and every Option2 button, as it was
        ' before this call.
        If Call_From = 1 Then
            Exit Sub
        End If

        wCnt2 = 0

        ' Walks the three plan conditions. Each condition that is used and not a duplicate is
        ' packed into the next free row pair, tracked by wCnt2. Each skipped condition hides the
        ' lowest button and row pair that is still visible, counted by wDiffCount. For example, if
        ' condition 0 is unused, Option2(2) and rows 4–5 are hidden, and condition 1 is then
        ' written to rows 0–1.
        For wCnt = 0 To 2


            If Gbl_OND.Gbl_Mech_PlanCondMan.RCondUse(wCnt) = 0 Then
                '使われていない場合

                Option2(2 - wDiffCount).Visible = False
                spdGenMaster_Sheet1.Rows(5 - wDiffCount * 2).Visible = False
                spdGenMaster_Sheet1.Rows(4 - wDiffCount * 2).Visible = False
                wDiffCount += 1
            ElseIf wCnt = 1 AndAlso Gbl_OND.Gbl_Mech_PlanCondMan.isDuplicated(0, wCnt) Then
                Option2(2 - wDiffCount).Visible = False
                spdGenMaster_Sheet1.Rows(5 - wDiffCount * 2).Visible = False
                spdGenMaster_Sheet1.Rows(4 - wDiffCount * 2).Visible = False
                wDiffCount += 1
            ElseIf wCnt = 2 AndAlso (Gbl_OND.Gbl_Mech_PlanCondMan.isDuplicated(0, wCnt) Or Gbl_OND.Gbl_Mech_PlanCondMan.isDuplicated(1, wCnt)) Then
                Option2(2 - wDiffCount).Visible = False
                spdGenMaster_Sheet1.Rows(5 - wDiffCount * 2).Visible = False
                spdGenMaster_Sheet1.Rows(4 - wDiffCount * 2).Visible = False
                wDiffCount += 1
            Else
                With Gbl_OND.Gbl_Mech_PlanCondMan
                    ' Columns 1–6 follow the layout GetEndStatus reads back. DB, H and X are
                    ' formatted by Strf_.strform, while RH, WB and DP are written through implicit
                    ' conversion.
                    spdGenMaster_Sheet1.Cells(wCnt2 * 2, 1).Text = Strf_.strform(.srDB(wCnt), 6, 1)
                    spdGenMaster_Sheet1.Cells(wCnt2 * 2, 2).Text = .srRH(wCnt)
                    spdGenMaster_Sheet1.Cells(wCnt2 * 2, 3).Text = Strf_.strform(.srH(wCnt), 7, 1)
                    spdGenMaster_Sheet1.Cells(wCnt2 * 2, 4).Text = Strf_.strform(.srX(wCnt), 6, 4)
                    spdGenMaster_Sheet1.Cells(wCnt2 * 2, 5).Text = .srWB(wCnt)
                    spdGenMaster_Sheet1.Cells(wCnt2 * 2, 6).Text = .srDP(wCnt)
                    '
                    spdGenMaster_Sheet1.Cells(wCnt2 * 2 + 1, 1).Text = Strf_.strform(.wrDB(wCnt), 6, 1)
                    spdGenMaster_Sheet1.Cells(wCnt2 * 2 + 1, 2).Text = .wrRH(wCnt)
                    spdGenMaster_Sheet1.Cells(wCnt2 * 2 + 1, 3).Text = Strf_.strform(.wrH(wCnt), 7, 1)
                    spdGenMaster_Sheet1.Cells(wCnt2 * 2 + 1, 4).Text = Strf_.strform(.wrX(wCnt), 6, 4)
                    spdGenMaster_Sheet1.Cells(wCnt2 * 2 + 1, 5).Text = .wrWB(wCnt)
                    spdGenMaster_Sheet1.Cells(wCnt2 * 2 + 1, 6).Text = .wrDP(wCnt)
                    ' The button caption comes from tekiyo with its trailing spaces removed.
                    Option2(wCnt2).Text = RTrim(.tekiyo(wCnt))

                End With

                wCnt2 = wCnt2 + 1
            End If
        Next wCnt

        ' Fits the grid to the visible pairs. For example, two shown conditions with a row height
        ' of 20 give 2 × 20 × 2 + 40 = 120.
        spdGenMaster.Height = wCnt2 * CDbl(spdGenMaster_Sheet1.Rows(1).Height) * 2 + 40

    End Sub
    Function SetEndStatus(ByVal srDB As Single, ByVal srRH As Single, ByVal SRH As Single, ByVal srX As Single, ByVal wrDB As Single, ByVal wrRH As Single, ByVal WRH As Single, ByVal wrX As Single) As Boolean
        AppMain.GBLDebugTrace.ZZEnt("SetEndStatus")
        ' Me. is required because each parameter shadows the member of the same name. Only these
        ' eight values are stored, with no WB or DP.
        Me.srDB = srDB
        Me.srRH = srRH
        Me.SRH = SRH
        Me.srX = srX

        Me.wrDB = wrDB
        Me.wrRH = wrRH
        Me.WRH = WRH
        Me.wrX = wrX

    End Function


End Class
