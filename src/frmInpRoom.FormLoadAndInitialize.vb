' Prepares and resets the room-input form, which holds five spreadsheet grids: Kihon, Sitsnai,
' Gaihi, Jintai and SukimaWinter. FormLoad runs one-time setup: it scales for DPI, reads the
' Bukken parameters, sizes and colours the sheets, and sets cursors and input maps. FormActivate
' runs each time the form is shown. It calls Initialize to clear every grid and write defaults,
' then calls FormLoad_Sub to fill the grids from RoomFukaInp row data. PVT_EditRowNo, set through
' Set_EditRowNo before activation, decides the row number displayed in the Kihon sheet.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Partial Friend Class frmInpRoom
    Inherits System.Windows.Forms.Form

    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Frame5 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Initialize checks this option each time the form is reset, so it is the default choice of
    ''' the three KeisanKubun options.
    ''' </summary>
    Public WithEvents _optKeisanKubun_1 As System.Windows.Forms.RadioButton
    Public WithEvents _optKeisanKubun_2 As System.Windows.Forms.RadioButton
    Public WithEvents _optKeisanKubun_3 As System.Windows.Forms.RadioButton
    Public WithEvents cmdHelpSitunai As System.Windows.Forms.Button
    Public WithEvents cmdOND_INIT As System.Windows.Forms.Button

    ''' <summary>
    ''' When message 1 arrives, the handler reads the window value at index -16 as unsigned, clears
    ''' the &amp;HC00000 bits and writes the value back. It then always passes the message to the
    ''' base handler, so normal processing continues for every message.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        Select Case m.Msg
            Case 1
                Dim style As UInteger = CUInt(GetWindowLongW(Me.Handle, -16))
                SetWindowLongW(Me.Handle, -16, CInt(style And Not &HC00000UL))
        End Select
        MyBase.WndProc(m)
    End Sub

    Private Sub frmInpRoom_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
        On Error GoTo ErrorHandler

        GBLDebugTrace.ZZStart("frmInpRoom:Form_Resize")

        ' Skips relayout while IsInitializing is set, so Resize_Renamed does not run before the
        ' controls it arranges are ready.
        If IsInitializing Then Exit Sub

        Resize_Renamed()

        Exit Sub

ErrorHandler:
        GBLDebugTrace.TraceBack()
    End Sub

    'UPGRADE_WARNING: プロパティ Let PVT_EditRowNo はユーザー定義型の引数を受け入れるよう更新されました。新しい引数をサポートするには、呼び出し元を更新する必要があります。 次のリンクをクリックしてください: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="86BF5312-039D-4727-B022-F74AEC8F6A9C"'
    Public WriteOnly Property Set_EditRowNo() As Integer
        Set(ByVal value As Integer)
            ' Initialize displays this value plus one with Str. For example, 0 becomes " 1",
            ' because Str puts a leading space before positive numbers.
            PVT_EditRowNo = value
        End Set
    End Property

    Public Sub FormLoad()
        On Error GoTo ErrorHandler

        GBLDebugTrace.ZZStart("frmEditRoom:Form_Load")

        ' The PVTDPIResize flag makes DPI scaling run only once, so calling FormLoad again does
        ' not scale the controls a second time.
        If PVTDPIResize = False Then
            Call DPIUtil.AllResizeByDPI(Me, True)
            PVTDPIResize = True
        End If

        PVT_Mech_Bukken.Initialize()
        PVT_Mech_PlanCondMan.Initialize()
        ' Both Mech structures are reset and PVTSinkiFlg is cleared before gGetBukkenParamData
        ' fills the structures, so no values from a previous load remain.
        PVTSinkiFlg = 0


        Call RoomFukaInp.gGetBukkenParamData(PVT_SOLDEVO_Bukken, PVT_Mech_Bukken, PVT_Mech_PlanCondMan, PVT_Bukken)

        ' The sheets are configured before spdInitFor5_0J and the per-spread cursor and input-map
        ' setup, which follow and apply to all five spreads alike.
        Call spdInitialize()

        Call AppUtilForDotNet.spdInitFor5_0J(Me, Name) 'Mod 5.0J 2009/06/30

        spdInpGaihi.RetainSelectionBlock = False
        spdInpJintai.RetainSelectionBlock = False
        spdInpKihon.RetainSelectionBlock = False
        spdInpSitsnai.RetainSelectionBlock = False
        spdSukimaWinter.RetainSelectionBlock = False

        ' Lets pending window messages run before the spread cursors and input maps are set.
        System.Windows.Forms.Application.DoEvents()

        Call AppUtilForDotNet.setSPDDefaultCursor(spdInpGaihi)
        Call AppUtilForDotNet.setSPDDefaultCursor(spdInpJintai)
        Call AppUtilForDotNet.setSPDDefaultCursor(spdInpKihon)
        Call AppUtilForDotNet.setSPDDefaultCursor(spdInpSitsnai)
        Call AppUtilForDotNet.setSPDDefaultCursor(spdSukimaWinter)

        Call AppUtilForDotNet.setSPDInputMap(spdInpGaihi)
        Call AppUtilForDotNet.setSPDInputMap(spdInpJintai)
        Call AppUtilForDotNet.setSPDInputMap(spdInpKihon)
        Call AppUtilForDotNet.setSPDInputMap(spdInpSitsnai)
        Call AppUtilForDotNet.setSPDInputMap(spdSukimaWinter)

        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()
    End Sub
    Private Sub spdInitialize()
        On Error GoTo ErrorHandler

        GBLDebugTrace.ZZEnt("spdInitialize")

        Call spdInitializeKihon()
        Call spdInitializeSitsnai() ' 複合パネルが内包する表示だけ使っているスプレッドのパラメータを読込
        Call spdInitializeGaihi() '外皮・負荷の読込をここにもってくる。
        Call spdInitializeJintai()
        Call spdInitializeSukimaWinter()

        GBLDebugTrace.ZZExit("spdInitialize")

        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()
    End Sub
    Private Sub spdInitializeKihon()
        On Error GoTo ErrorHandler

        GBLDebugTrace.ZZEnt("spdInitializeKihon")

        'UPGRADE_WARNING: オブジェクト spdInpKihon_Sheet1.SetActiveCell の既定プロパティを解決できません。 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
        spdInpKihon_Sheet1.SetActiveCell(0, 1)
        ' The height is 39 units scaled by the vertical DPI factor. For example, a factor of 1.25
        ' gives 48.75, which CInt rounds to 49.
        spdInpKihon.Height = CInt(39.0 * DPIUtil.GBL_DPIFactorY)

        GBLDebugTrace.ZZExit("spdInitializeKihon")

        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()
    End Sub
    
    Private Sub spdInitializeGaihi()
        On Error GoTo ErrorHandler

        GBLDebugTrace.ZZEnt("spdInitializeGaihi")

        '    //外皮・負荷の読込群
        '安定化処理
        spdInpGaihi_Sheet1.RowCount = 5
        ' Locked cells in this sheet use the same lock background colour as the Sitsnai, Jintai
        ' and SukimaWinter sheets.
        spdInpGaihi_Sheet1.LockBackColor = System.Drawing.ColorTranslator.FromOle(&H80FFFF)

        GBLDebugTrace.ZZExit("spdInitializeGaihi")

        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()
    End Sub
    Private Sub spdInitializeSitsnai()
        On Error GoTo ErrorHandler

        GBLDebugTrace.ZZEnt("spdInitializeSitsnai")

        '    //複合パネルが内包する表示だけ使っているスプレッドのパラメータを読込
        spdInpSitsnai_Sheet1.LockBackColor = System.Drawing.ColorTranslator.FromOle(&H80FFFF)
        ' Sizes the grid to show the column header plus exactly two data rows. For example, a
        ' header of 20 and rows of 18 give 56. Initialize clears rows 1 and 2 of this sheet.
        spdInpSitsnai.Height = spdInpSitsnai_Sheet1.ColumnHeader.Rows(0).Height + spdInpSitsnai_Sheet1.Rows(0).Height * 2

        GBLDebugTrace.ZZExit("spdInitializeSitsnai")

        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()
    End Sub
    Private Sub spdInitializeJintai()
        On Error GoTo ErrorHandler

        GBLDebugTrace.ZZEnt("spdInitializeJintai")

        spdInpJintai_Sheet1.LockBackColor = System.Drawing.ColorTranslator.FromOle(&H80FFFF)

        GBLDebugTrace.ZZExit("spdInitializeJintai")

        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()
    End Sub
    
    Private Sub spdInitializeSukimaWinter()
        On Error GoTo ErrorHandler

        GBLDebugTrace.ZZEnt("spdInitializeSukimaWinter")

        spdSukimaWinter_Sheet1.LockBackColor = System.Drawing.ColorTranslator.FromOle(&H80FFFF)

        GBLDebugTrace.ZZExit("spdInitializeSukimaWinter")

        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()
    End Sub
    Public Sub FormActivate()
        On Error GoTo ErrorHandler

        GBLDebugTrace.ZZStart("frmInpRoom.Activate")

        'UPGRADE_ISSUE: Label 1; は Visual Basic .NET でサポートされていません。 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="B366DBE2-459C-48CA-892B-46CAF8E648B3"'
        'UPGRADE_ISSUE: 呼び出しのフォーカスが無効になっているとき、Form オブジェクトで Enabled = True に設定するとエラー 5 が発生します。 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="E92682C9-1C50-4665-B83F-43446F7242D5"'
        My.Forms.frmACE.Enabled_NO_OVERWRITE()

        ' Each activation starts on the first tab. Initialize must run before FormLoad_Sub,
        ' because FormLoad_Sub writes the loaded room data into grids that Initialize has just
        ' cleared.
        tabRoomData.SelectedIndex = 0

        Call Initialize()
        Call FormLoad_Sub()
        PVTCurrentTab = 0
        ' The previous-tab marker is set to 9, which is different from the current tab 0.
        PVTPreviousTab = 9
        Panel1.Enabled = False
        Panel0.Enabled = True

        Call Resize_Renamed()

        System.Windows.Forms.Application.DoEvents()
        ' MDIEnabled is turned back on only after relayout and pending messages have been handled.
        My.Forms.frmACE.MDIEnabled = True


        GBLDebugTrace.ZZExit("frmInpRoom.Activate")

        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()
    End Sub
    Private Sub Initialize()
        On Error GoTo ErrorHandler

        GBLDebugTrace.ZZStart("frmInpRoom.Initialize")

        'クリア
        spdInpKihon.SuspendLayout()  'spread情報消す間非表示
        ' Layout is suspended on all five spreads while their contents are cleared and rewritten,
        ' and it is resumed at the end of this method.
        spdInpSitsnai.SuspendLayout() 'spread情報消す間非表示
        spdInpGaihi.SuspendLayout() 'spread情報消す間非表示
        spdInpJintai.SuspendLayout() 'spread情報消す間非表示
        spdSukimaWinter.SuspendLayout() 'spread情報消す間非表示

        Call spdClearTextRow(spdInpKihon, 1)

        'UPGRADE_WARNING: オブジェクト spdInpKihon_Sheet1.Cells の既定プロパティを解決できません。 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
        spdInpKihon_Sheet1.Cells(0, 0).Text = Str(PVT_EditRowNo + 1)

        Call spdClearTextRow(spdInpSitsnai, 1)
        Call spdClearTextRow(spdInpSitsnai, 2)

        Call spdClearTextRow(spdInpJintai, 1)

        Call spdClearTextRow(spdSukimaWinter, 1)

        _optKeisanKubun_1.Checked = True
        chkOAZero.Checked = False
        chkGaikiHenko.Checked = False

        Dim lngRow As Integer
        ' The loop follows RowCount, which spdInitializeGaihi fixes at 5, so rows 1 to 5 are
        ' passed to spdClearTextRow.
        For lngRow = 1 To spdInpGaihi_Sheet1.RowCount
            Call spdClearTextRow(spdInpGaihi, lngRow)
        Next

        'スプレッドの初期値山設定
        'UPGRADE_WARNING: オブジェクト spdInpGaihi_Sheet1.Cells の既定プロパティを解決できません。 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
        spdInpGaihi_Sheet1.Cells(0, 0).Text = "内部"
        ' Cell (0,0) holds the fixed label, and the loop fills the rows below it. For intRows = 1
        ' nothing happens. For 2 to 5, rows 1 to 4 of column 0 are set to "0" and locked through
        ' gLockFCUCell with the same row index.
        Dim intRows As Short
        For intRows = 1 To 5
            'UPGRADE_WARNING: オブジェクト spdInpGaihi_Sheet1.Cells の既定プロパティを解決できません。 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
            With spdInpGaihi_Sheet1
                If intRows > 1 Then
                    .Cells(intRows - 1, 0).Value = "0"
                    Call RoomFukaInp.gLockFCUCell(spdInpGaihi, Val(CStr(intRows - 1)), 0)
                End If
            End With
        Next intRows

        spdInpKihon.ResumeLayout() 'spread情報消す間非表示
        spdInpSitsnai.ResumeLayout() 'spread情報消す間非表示
        spdInpGaihi.ResumeLayout() 'spread情報消す間非表示
        spdInpJintai.ResumeLayout() 'spread情報消す間非表示
        spdSukimaWinter.ResumeLayout() 'spread情報消す間非表示

        GBLDebugTrace.ZZExit("frmInpRoom.Initialize")

        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()
    End Sub
    Private Sub FormLoad_Sub()
        On Error GoTo ErrorHandler

        GBLDebugTrace.ZZStart("frmInpRoom.FormLoad_Sub")

        ' Main row data is loaded before sub data, and the button states are set only after both
        ' loads, so they reflect the loaded record.
        Call mLoadInpRoom(RoomFukaInp.ghcRowData)

        Call mLoadInpRoomSub(RoomFukaInp.ghcRowDataSub)

        Call enabledControlPrevNext()

        ' Passing True enables the KOUSIN controls every time the form is loaded.
        Call enabledControlKOUSIN(True)

        GBLDebugTrace.ZZExit("frmInpRoom.FormLoad_Sub")

        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()
    End Sub
End Class
