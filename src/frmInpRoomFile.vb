' Shows up to the first ten lines of a chosen text file so the user can mark how many leading
' lines are title rows, then reads the lines after them into the shared RoomFukaInp.ghcCSVData
' array. SetFileName must come before FormLoad, because FormActivate reads PVTFileName to fill the
' preview list. The spinner updRowNum and the list's selection follow each other: a click on the
' list sets the spinner, and a spinner change reselects the first N items. FrmActivateFlag keeps
' the event handlers idle until the first fill is done. After the form closes, Get_LastButtom,
' Get_FileStartRow and Get_FileDataRowNum report the result.
Imports System.Math
Imports VB = Microsoft.VisualBasic

Friend Class frmInpRoomFile
	Inherits System.Windows.Forms.Form

	'*******************************************************************************
	'* FILE NAME.  : frmInpRoomFile                                                *
	'*                                                                             *
	'* MODULE NAME : 振分矩計算                                                    *
	'*                                                                             *
	'* FUNCTION    : ファイルの項目と自動対応付け                                  *
	'*                                                                             *
	'* SUBROUTINES : Get_LastButtom        - ボタン状況                            *
    '*             : Get_FileStartRow      - タイトル行数                          *
    '*             : Get_FileDataRowNum    - ファイルデータの行数                  *
	'*             : ResizeControl         - 画面表示の大きさ調整                  *
	'*******************************************************************************

    Public picPicture(1) As System.Windows.Forms.Panel

    ''' <summary>
    ''' Number of preview lines. FormActivate reads at most this many, and the spinner maximum is
    ''' the count actually read, so at most ten lines can be marked as titles.
    ''' </summary>
    Private Const ci_FInp_FINP_DATAHEADER As Short = 10

    '作業変数定義
    Private PVTFileName As String           'ファイル名
    ''' <summary>
    ''' 0 while the form is being filled, 1 once FormActivate has finished. The mouse, spinner and
    ''' resize handlers return early while it is 0.
    ''' </summary>
    Private FrmActivateFlag As Short        '初期処理済みフラグ
    ''' <summary>
    ''' 1 after OK has read the file, 9 after cancel, after an error, or when OK is pressed with no
    ''' file name.
    ''' </summary>
    Private PVT_LastButtom As Short         'チェックボックス状況
    ''' <summary>
    ''' One-based row where data begins: 1 by default, and the title count plus 1 after OK.
    ''' </summary>
    Private PVT_FileStartRow As Short       'タイトル行数
    ''' <summary>
    ''' Number of data lines OK stored, at most 1000.
    ''' </summary>
    Private PVT_FileDataRowNum As Short     '行数

	'チェックボックスの押下状況の取得
	Public ReadOnly Property Get_LastButtom() As Short
		Get
			Return PVT_LastButtom
		End Get
	End Property
	'タイトル行数の取得
	Public ReadOnly Property Get_FileStartRow() As Short
		Get
			Return PVT_FileStartRow
		End Get
	End Property
	'行数の取得
	Public ReadOnly Property Get_FileDataRowNum() As Short
		Get
			Return PVT_FileDataRowNum
		End Get
	End Property

    '******************************************************************************
    '* Name        : FormLoad
    '* Description : 画面イニシャライズ処理
    '*
    '******************************************************************************
    Public Sub FormLoad()

        On Error GoTo ERROR_

        AppMain.GBLDebugTrace.ZZStart("frmInpRoomFile:Form_Load")

        ' Must run before FormActivate, because ResizeControl reads picPicture(0) and
        ' picPicture(1).
        Call mInitCtrlArray()

        ' Cleared first so that events raised while the list is cleared and refilled are ignored.
        FrmActivateFlag = 0

        'リスト一覧初期化
        lstFileHeader.Items.Clear()

        Call FormActivate()
        Exit Sub

ERROR_:
        AppMain.GBLDebugTrace.TraceBack()

    End Sub

    '******************************************************************************
    '* Name        : SetFileName
    '* Description : 引数で渡されたファイル名を保存
    '*
    '* Arguments   : fname         - ファイル名
    '******************************************************************************
    Public Sub SetFileName(ByRef fname As String)
        On Error GoTo ERROR_

        AppMain.GBLDebugTrace.ZZStart("frmInpRoomFile:SetFileName")

        PVTFileName = fname

        AppMain.GBLDebugTrace.ZZExit("frmInpRoomFile:SetFileName")
        Exit Sub

ERROR_:
        AppMain.GBLDebugTrace.TraceBack()

    End Sub

    '******************************************************************************
    '* Name        : FormActivate
    '* Description : 画面アクティブ時の処理
    '*
    '******************************************************************************
    Public Sub FormActivate()
        On Error GoTo ERROR_

        Dim Line As String
        Dim ifilno As Short, ii As Short, FTmpCount As Short

        AppMain.GBLDebugTrace.ZZStart("frmInpRoomFile:Activate")

        '初期処理
        PVT_LastButtom = 9
        PVT_FileStartRow = 1
        PVT_FileDataRowNum = 0
        lstFileHeader.Items.Clear()
        FTmpCount = 0

        txtFileName.Text = PVTFileName

        'INPUTファイルオープン
        If PVTFileName <> "" Then

            'ファイルオープン処理
            ifilno = FreeFile()
            ' Sequential read-only input; each LineInput below returns one line without its line
            ' ending.
            FileOpen(ifilno, PVTFileName, OpenMode.Input, OpenAccess.Read)

            'ファイルからライン読み込み
            ii = 1
            ' Always loops ten times but adds only the lines that exist. For a four-line file
            ' FTmpCount ends at 4 and the list shows four items.
            While ii <= ci_FInp_FINP_DATAHEADER
                If Not EOF(ifilno) Then
                    Line = LineInput(ifilno)
                    'リスト表示
                    lstFileHeader.Items.Add(Line)
                    FTmpCount = FTmpCount + 1
                End If
                ii = ii + 1
            End While

            'ファイルクローズ
            FileClose()

        End If

        ' An empty file or no file name gives a maximum of 0, so no title rows can be chosen.
        updRowNum.Maximum = FTmpCount

        ' On the first pass from FormLoad the flag is still 0 here, so setting the value does not
        ' run updRowNum_ValueChanged. The next line selects the first item directly.
        If FTmpCount > 0 Then
            '初期値の設定
            updRowNum.Value = 1
            lstFileHeader.SetSelected(0, True)
        End If

        PVT_FileStartRow = 1

        'リサイズ時に大きさを再設定
        Call ResizeControl()

        ' Lets pending window messages run while the flag is still 0, so any resize or click they
        ' raise is ignored.
        System.Windows.Forms.Application.DoEvents()

        FrmActivateFlag = 1

        AppMain.GBLDebugTrace.ZZExit("frmInpRoomFile:Activate")

        Exit Sub

ERROR_:
        ' FileClose with no arguments closes every file opened with FileOpen, so the input file
        ' does not stay open after a failed read.
        FileClose()
        AppMain.GBLDebugTrace.TraceBack()

    End Sub

    '******************************************************************************
    '* Name        : lstFileHeader_MouseDown
    '* Description : リストボックス選択時の処理
    '*
    '* Arguments   : eventSender   - イベントの送信元
    '*             : eventArgs     - イベントが発生した時の状況を表します
    '******************************************************************************
    Private Sub lstFileHeader_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lstFileHeader.MouseDown

        On Error GoTo ERROR_

        AppMain.GBLDebugTrace.ZZStart("frmInpRoomFile:lstFileHeader_MouseDown")

        If FrmActivateFlag = 0 Then Exit Sub

        Select Case eventArgs.Button
            Case System.Windows.Forms.MouseButtons.Left '左ボタン


                Dim Index As Integer

                'リストボックス内のタイトル行数を求める
                Index = lstFileHeader.IndexFromPoint(eventArgs.X, eventArgs.Y)

                ' A click below the last item, or off any item, counts as a click on the last
                ' item.
                If Index < 0 Or Index >= lstFileHeader.Items.Count Then
                    Index = lstFileHeader.Items.Count - 1
                End If

                ' A selected item sets the title rows to end at that item. An unselected item that
                ' was the last title row shrinks the titles to end just above it, so with spinner
                ' value 3, clicking index 2 gives 2. Any other unselected item extends the titles
                ' through it. The spinner change then reselects the rows; an unchanged value
                ' raises no ValueChanged.
                If lstFileHeader.GetSelected(Index) Then
                    updRowNum.Value = Index + 1
                Else
                    If Index = updRowNum.Value - 1 Then
                        updRowNum.Value = Index
                    Else
                        updRowNum.Value = Index + 1
                    End If
                End If

        End Select

        Exit Sub

ERROR_:
        AppMain.GBLDebugTrace.TraceBack()

    End Sub

    '******************************************************************************
    '* Name        : updRowNum_ValueChanged
    '* Description : タイトル行数選択時の処理
    '*
    '* Arguments   : eventSender   - イベントの送信元
    '*             : eventArgs     - イベントが発生した時の状況を表します
    '******************************************************************************
    Private Sub updRowNum_ValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles updRowNum.ValueChanged
        On Error GoTo ERROR_

        Dim ii As Short

        AppMain.GBLDebugTrace.ZZStart("frmInpRoomFile:updRowNum_Change")

        If FrmActivateFlag = 0 Then Exit Sub

        ' Makes the list's selection match the spinner: with value 3 and ten lines, items 0 to 2
        ' are selected and the rest cleared. A value of 0 clears every item.
        For ii = 0 To lstFileHeader.Items.Count - 1 Step 1
            If ii < updRowNum.Value Then
                lstFileHeader.SetSelected(ii, True)
            Else
                lstFileHeader.SetSelected(ii, False)
            End If
        Next ii

        Exit Sub

ERROR_:
        AppMain.GBLDebugTrace.TraceBack()

    End Sub

    '******************************************************************************
    '* Name        : cmdOK_Click
    '* Description : 読み込みボタンクリックイベント
    '*
    '* Arguments   : eventSender   - イベントの送信元
    '*             : eventArgs     - イベントが発生した時の状況を表します
    '******************************************************************************
    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click

        On Error GoTo ERROR_

        Dim Line As String
        Dim ifilno As Short, ii As Short, FTmpNum As Short, FTmpCount As Short

        AppMain.GBLDebugTrace.ZZStart("frmInpRoomFile:cmdOK_Click")

        'データ読込行数指定の取得
        FTmpNum = Val(updRowNum.Value)

        'INPUTファイルオープン
        If PVTFileName <> "" Then

            'ファイルオープン処理
            ifilno = FreeFile()
            FileOpen(ifilno, PVTFileName, OpenMode.Input, OpenAccess.Read)

            'タイトル読み込み
            For ii = 1 To FTmpNum
                If Not EOF(ifilno) Then
                    Line = LineInput(ifilno)
                End If
            Next ii

            'グローバル変数クリア
            RoomFukaInp.ghcCSVData = Nothing

            'データ読込
            FTmpCount = 0
            Do
                If Not EOF(ifilno) Then
                    Line = LineInput(ifilno)
                    ' Grows the array by one element per line. The element index equals the count
                    ' before it is incremented, so indexes run from 0 to FTmpCount-1.
                    ReDim Preserve RoomFukaInp.ghcCSVData(FTmpCount)
                    RoomFukaInp.ghcCSVData(FTmpCount) = Line
                    FTmpCount = FTmpCount + 1
                    ' Stops after 1000 data lines; any later lines are left unread.
                    If FTmpCount >= 1000 Then
                        Exit Do
                    End If
                Else
                    Exit Do
                End If
            Loop

            'ファイルクローズ
            FileClose()

            'OKボタン押下
            PVT_LastButtom = 1
            ' With 2 title lines, data starts at row 3.
            PVT_FileStartRow = FTmpNum + 1
            PVT_FileDataRowNum = FTmpCount

        End If

        ' If there was no file name, the flag keeps the 9 set by FormActivate.
        Me.Close()

        Exit Sub

ERROR_:
        FileClose()
        AppMain.GBLDebugTrace.TraceBack()
        ' Reported as cancelled even though ghcCSVData may already hold lines read before the
        ' error.
        PVT_LastButtom = 9
        Me.Close()

    End Sub

    '******************************************************************************
    '* Name        : cmdCancel_Click
    '* Description : キャンセルボタンクリックイベント
    '*
    '* Arguments   : eventSender   - イベントの送信元
    '*             : eventArgs     - イベントが発生した時の状況を表します
    '******************************************************************************
    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click

        On Error GoTo ERROR_

        AppMain.GBLDebugTrace.ZZStart("frmInpRoomFile:cmdCANCEL_Click")

        PVT_LastButtom = 9

        Me.Close()

        Exit Sub

ERROR_:
        AppMain.GBLDebugTrace.TraceBack()

    End Sub

    '******************************************************************************
    '* Name        : frmInpRoomFile_Resize
    '* Description : フォームのリサイズ時の処理
    '*
    '* Arguments   : eventSender   - イベントの送信元
    '*             : eventArgs     - イベントが発生した時の状況を表します
    '******************************************************************************
    Private Sub frmInpRoomFile_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize

        On Error GoTo ERROR_

        AppMain.GBLDebugTrace.ZZStart("frmInpRoomFile:Form_Resize")

        ' Before activation FormActivate calls ResizeControl itself, so earlier resizes are
        ' skipped.
        If FrmActivateFlag = 0 Then Exit Sub

        'リサイズ時に大きさを再設定
        Call ResizeControl()

        Exit Sub

ERROR_:
        AppMain.GBLDebugTrace.TraceBack()

    End Sub

    '******************************************************************************
    '* Name        : ResizeControl
    '* Description : FORMがアクティブ時に初期処理済みフラグをもとに再設定する
    '*
    '******************************************************************************
    Private Sub ResizeControl()
        AppMain.GBLDebugTrace.ZZEnt("frmInpRoomFile.ResizeControl")
        Dim LocalTop As Integer
        Dim LocalLeft As Integer
        Dim LocalHeight As Integer
        Dim LocalWidth As Integer
        Dim ClientHeight As Integer
        Dim ClientWidth As Integer
        Dim wkWidth As Integer

        ' In the normal window state, enforces a minimum outer size of 536 by 329 scaled by the
        ' DPI factors. When the form was smaller, SetBounds changes its size and raises Resize
        ' again; the nested call finds the minimum already met.
        If Me.WindowState = FormWindowState.Normal Then
            'フォームの高さと幅の最小サイズを制限する
            LocalWidth = Me.Width
            If LocalWidth < (536 * DPIUtil.GBL_DPIFactorX) Then LocalWidth = 536 * DPIUtil.GBL_DPIFactorX
            LocalHeight = Me.Height
            If LocalHeight < (329 * DPIUtil.GBL_DPIFactorY) Then LocalHeight = 329 * DPIUtil.GBL_DPIFactorY
            LocalLeft = Me.Left
            LocalTop = Me.Top

            Me.SetBounds(LocalLeft, LocalTop, LocalWidth, LocalHeight)
        End If

        If Me.WindowState <> System.Windows.Forms.FormWindowState.Minimized Then '最小化されている時は無視

            'ウィンドウのクライアント領域の高さと幅の最小値を制限する
            ClientWidth = Me.ClientRectangle.Width
            ' Layout below uses these clamped client sizes, so when the real client area is
            ' smaller the controls keep their minimum sizes and may extend past it.
            If ClientWidth < (528 * DPIUtil.GBL_DPIFactorX) Then ClientWidth = 528 * DPIUtil.GBL_DPIFactorX
            ClientHeight = Me.ClientRectangle.Height
            If ClientHeight < (302 * DPIUtil.GBL_DPIFactorY) Then ClientHeight = 302 * DPIUtil.GBL_DPIFactorY

            'lstFileHeaderの大きさ 開始位置を設定
            LocalLeft = lstFileHeader.Left
            LocalTop = lstFileHeader.Top

            ' List width is the client width minus a 16-unit margin on each side. At factor 1 with
            ' client width 600 this gives 568.
            wkWidth = (ClientWidth - ((16 * DPIUtil.GBL_DPIFactorX) * 2))
            If wkWidth < 0 Then wkWidth = 0
            ' Height left after the list top, two 16-unit margins and the button panel. For
            ' example 302 - 60 - 32 - 40 = 170 with a list top of 60 and a panel height of 40.
            LocalHeight = ClientHeight - lstFileHeader.Top - ((16 * DPIUtil.GBL_DPIFactorX) * 2)
            LocalHeight = LocalHeight - Me.picPicture(1).Height
            If LocalHeight < 0 Then LocalHeight = 0
            lstFileHeader.SetBounds(LocalLeft, LocalTop, wkWidth, LocalHeight)
            ' One column spans the whole list width.
            lstFileHeader.ColumnWidth = wkWidth

            'picPicture0の開始位置を設定
            LocalTop = picPicture(0).Top
            LocalLeft = picPicture(0).Left
            ' The file-name panel matches the list width, and the text box fills it up to an
            ' 8-unit right margin.
            picPicture(0).SetBounds(LocalLeft, LocalTop, lstFileHeader.Width, picPicture(0).Height)
            txtFileName.Width = picPicture(0).Width - txtFileName.Left - (8 * DPIUtil.GBL_DPIFactorX)

            'picPicture1の開始位置を設定
            LocalLeft = (ClientWidth - Me.picPicture(1).Width) / 2
            If LocalLeft < 0 Then LocalLeft = 0
            ' Only X and Y are applied, so the zero width and height are ignored. The panel sits
            ' 16 units below the list.
            picPicture(1).SetBounds(LocalLeft, lstFileHeader.Top + lstFileHeader.Height + (16 * DPIUtil.GBL_DPIFactorY), 0, 0, BoundsSpecified.X Or BoundsSpecified.Y)

        End If

        AppMain.GBLDebugTrace.ZZExit("frmInpRoomFile.ResizeControl")
    End Sub

    '******************************************************************************
    '* Name        : mInitCtrlArray
    '* Description : コントロール配列の設定
    '*
    '******************************************************************************
    Private Sub mInitCtrlArray()
        AppMain.GBLDebugTrace.ZZEnt("mInitCtrlArray")
        '================================================================
        'コントロール配列の設定
        'コントロール配列の上限と下限が決められているため、外部ファイルで
        '指定できない.。初期処理でコントロール配列に追加する。
        '================================================================
        '
        picPicture(0) = _picPicture_0
        ' Puts the two designer panels into the array so the rest of the form reaches them by
        ' index.
        picPicture(1) = _picPicture_1
        '
        AppMain.GBLDebugTrace.ZZExit("mInitCtrlArray")

    End Sub
End Class
