' Shows an image with rotated text labels drawn over it, above one of two spread sheets that a
' pair of season radio buttons switches between. FormLoad must run before Setstate, since it fills
' optSeason, attaches the radio handlers, applies DPI scaling and lays the form out. BMPSend then
' hands over the image and label table and makes the form visible. The first Activated event runs
' DispChange through FormActivated, and each later radio switch runs it again, so one sheet is
' shown at a time. Resize, DispChange and BMPSend share one height rule for the sheets: header row
' plus two data rows plus 2 pixels.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Windows.Forms

Friend Class frmMSenzu
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Filled by mInitCtrlArray with the two designer radio buttons; in DispChange index 0 checked
	''' shows spdAirCond_0 and anything else shows spdAirCond_1. Both entries are Nothing until
	''' FormLoad runs.
	''' </summary>
	Public optSeason(1) As System.Windows.Forms.RadioButton
	''' <summary>
	''' Zero until FormActivated has run DispChange once, then 1; nothing here resets it, so later
	''' activations skip that layout step.
	''' </summary>
	Private FrmActivateFlag As Short
	Private PVT_OutKind As Short
	Private PVT_Icon As Integer
	''' <summary>
	''' Lets the Activated handler call FormActivated only once; callers can read or clear it
	''' through gblsExecActivated.
	''' </summary>
	Private PVT_IsExecActivated As Boolean
	''' <summary>
	''' Image drawn by Picture1_Paint; it stays Nothing until BMPSend, and FormActivated tests that
	''' to tell whether the image has arrived.
	''' </summary>
	Private PVT_bmp2 As Bitmap
	''' <summary>
	''' Label table drawn over the image; BMPSend replaces the whole array with the caller's, and
	''' Picture1_Paint reads entries until one has X = -1.
	''' </summary>
	Private EntalBuf2(100) As Ental.Ace_Ental
	
	''' <summary>
	''' Set once FormLoad has applied DPI scaling, so a second FormLoad call does not scale the
	''' controls again.
	''' </summary>
	Private PVTDPIResize As Boolean = False	'DPI対応
	
	Public Property OutKind() As Short
		Get
			OutKind = PVT_OutKind
		End Get
		Set(ByVal Value As Short)
			PVT_OutKind = Value
		End Set
	End Property

    '********************************************************************************
    '*	[機能]	表示設定
    '*	[戻値]	なし
    '*	[引数]	なし
    '*                  
    '*	[注意]	
    '********************************************************************************			
    Public Sub Setstate(ByRef syu As Integer, ByVal piCalc As Short)
        Dim i As Short

        ' Everything is shown first, so each call starts from the full set and only the hiding
        ' below decides the result; syu values not listed leave all items and both buttons shown
        ' and the radio selection unchanged.
        For i = 0 To stbAirCond.Items.Count - 1
            stbAirCond.Items(i).Visible = True
        Next i

        For i = 0 To UBound(optSeason)
            optSeason(i).Visible = True
        Next i

        ' For 20101, or a listed code with piCalc 3, status items 0, 1 and 5 and button 0 are
        ' hidden and button 1 is checked; piCalc 2 hides items 2 and 3 and button 1 and checks
        ' button 0; any other piCalc just checks button 0.
        Select Case syu
            Case 20101
                stbAirCond.Items(0).Visible() = False
                stbAirCond.Items(1).Visible() = False
                stbAirCond.Items(5).Visible() = False

                optSeason(0).Visible = False
                ' Checking a button whose state actually changes raises CheckedChanged, which
                ' reruns DispChange once mInitCtrlArray has attached the handler.
                optSeason(1).Checked = True

            Case 20102, 20103, 50101, 60101
                If piCalc = 2 Then
                    '冷房を飛ばす
                    stbAirCond.Items(2).Visible() = False
                    stbAirCond.Items(3).Visible() = False

                    optSeason(1).Visible = False
                    optSeason(0).Checked = True
                ElseIf piCalc = 3 Then
                    stbAirCond.Items(0).Visible() = False
                    stbAirCond.Items(1).Visible() = False
                    stbAirCond.Items(5).Visible() = False

                    optSeason(0).Visible = False
                    optSeason(1).Checked = True
                Else
                    optSeason(0).Checked = True
                End If
                ' This runs after the piCalc branch, so for 60101 items 0 to 4 end hidden whatever
                ' piCalc was; item 5 keeps the state the branch gave it.
                If syu = 60101 Then     'modify on 20081126 本体搬送は暖房のみなので、全て非表示
                    For i = 0 To 5 - 1 '冷房吹出温度差 - 湿度差
                        stbAirCond.Items(i).Visible() = False
                    Next i
                End If
        End Select
    End Sub

	'ﾒｲﾝﾌｫｰﾑ/終了ﾎﾞﾀﾝを押すとﾌｫｰﾑを閉じます。
	Private Sub cmdCLOSE_Click(ByVal EventSender As Object, ByVal EventArgs As System.EventArgs) Handles cmdCLOSE.Click
		Panel1.Visible = False
		Me.Close()
	End Sub
	
	Public Sub FormActivated()
		' DispChange runs only on the first activation, even if PVT_IsExecActivated is cleared
		' later through gblsExecActivated. The window waits disabled only when that activation comes
		' before the callers have drawn (inside Show), as they enable it after drawing; a later one
		' (under a window manager, after BMPSend) leaves it enabled.
		If FrmActivateFlag = 0 Then
			If PVT_bmp2 Is Nothing Then
				Me.Enabled = False
				Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
			End If
			Call DispChange()
			FrmActivateFlag = 1
		End If
	End Sub
	
	''' <summary>
	''' Shows only the sheet matching the checked button and hides the other, then trims the shown
	''' sheet's height; with a 20-pixel header and 18-pixel rows that is 20 + 36 + 2 = 58. Position
	''' and width are kept.
	''' </summary>
	Private Sub DispChange()
		Dim sodaiTop As Short
		
		If optSeason(0).Checked Then
			'最上部の算出に使用します！
			spdAirCond_1.Visible = False
			spdAirCond_0.Visible = True
			sodaiTop = spdAirCond_0_Sheet1.ColumnHeader.Rows(0).Height + spdAirCond_0_Sheet1.Rows(0).Height * 2 + 2
			spdAirCond_0.SetBounds(spdAirCond_0.Left, spdAirCond_0.Top, spdAirCond_0.Width, sodaiTop)
		Else
			'最上部の算出に使用します！
			spdAirCond_0.Visible = False
			spdAirCond_1.Visible = True
			sodaiTop = spdAirCond_1_Sheet1.ColumnHeader.Rows(0).Height + spdAirCond_1_Sheet1.Rows(0).Height * 2 + 2
			spdAirCond_1.SetBounds(spdAirCond_1.Left, spdAirCond_1.Top, spdAirCond_1.Width, sodaiTop)
		End If
	End Sub

    '********************************************************************************
    '*	[機能]	フォームのロード
    '*	[戻値]	なし
    '*	[引数]	なし
    '*                  
    '*	[注意]	
    '********************************************************************************
    Public Sub FormLoad()
        ' Runs first so optSeason is filled and its handlers are attached before anything can
        ' check a radio button.
        Call mInitCtrlArray()

        '2007/05/30 DPI対応 ADD START
        If Not PVTDPIResize Then
            DPIUtil.AllResizeByDPI(Me, False)  'DPI対応
            PVTDPIResize = True
        End If
        ' The primary screen width picks the picture font size: under 800 pixels gives 8 points,
        ' otherwise 9, keeping the current family, style and unit.
        Dim wa As Double = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width

        Dim wptSize As Short
        With Picture1.Font
            If wa < 800 Then
                wptSize = 8
            Else
                wptSize = 9
            End If
            Picture1.Font = New System.Drawing.Font(.FontFamily, wptSize, .Style, .Unit, .GdiCharSet, .GdiVerticalFont)
        End With
        '2007/05/30 DPI対応 ADD END

        AppUtilForDotNet.Load_Image("icons-a.ico", Me.Icon())
        Me.Icon = Me.Icon

        ' 2005/06/10
        Call AppUtilForDotNet.setSPDDefaultCursor(spdAirCond_0)
        Call AppUtilForDotNet.setSPDDefaultCursor(spdAirCond_1)

        ' 2005/06/25
        Call AppUtilForDotNet.spdInitFor5_0J(Me, Name)

        ' Called directly so the minimum size, button position, panel height and sheet widths are
        ' set without waiting for a Resize event.
        frmMSenzu_Resize(Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' Activated fires on every focus change; the flag limits FormActivated to the first one unless
    ''' a caller clears gblsExecActivated.
    ''' </summary>
    Private Sub frmMSenzu_Activated(ByVal EventSender As System.Object, ByVal EventArgs As System.EventArgs) Handles MyBase.Activated

        '2007/10/24 Add
        'Resizeではなく、モーダレスでの追加時におかしくなったので、実行する。
        If Not PVT_IsExecActivated Then
            PVT_IsExecActivated = True

            Call FormActivated()
        End If

    End Sub

    Private Sub frmMSenzu_FormClosing(ByVal EventSender As Object, ByVal EventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Cancel is read and written back unchanged, so this handler does not stop the close; its
        ' only effect is hiding the panel.
        Dim Cancel As Boolean = EventArgs.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = EventArgs.CloseReason
        Panel1.Visible = False
        EventArgs.Cancel = Cancel
    End Sub

    '2007/05/30 DPI対応 ADD START
    'ResizeでDPI対応を行う
    Dim am As Short '処理中フラグ
    ''' <summary>
    ''' SetBounds below raises Resize again; the am field set to 99 makes that nested call return at
    ''' once, and it is cleared to 0 at the end. A minimized window is left as it is.
    ''' </summary>
    Private Sub frmMSenzu_Resize(ByVal EventSender As System.Object, ByVal EventArgs As System.EventArgs) Handles MyBase.Resize

        '// -----------------------------------------------
        '//　処理中なら抜ける
        '// -----------------------------------------------
        If am = 99 Then Exit Sub '連続起動しない
        am = 99

        '// -----------------------------------------------
        '//　最小化されている場合は、本プロシージャを終了
        '// -----------------------------------------------
        If Me.WindowState <> FormWindowState.Minimized Then

            Dim wTop As Integer    'top
            Dim wLeft As Integer   'left
            Dim wWidth As Integer  'ウィンド幅
            Dim wHeight As Integer     'ウィンド高さ
            Dim hDpiPosition As Integer
            wLeft = Me.Left	'left
            wTop = Me.Top	'top

            wWidth = Me.Width	'ウィンド幅
            wHeight = Me.Height	'ウィンド高さ

            '最大化されている場合は、最小ウィンドサイズの制御を行わない
            If Me.WindowState <> FormWindowState.Maximized Then
                '// -----------------------------------------------
                '//　Formの最小サイズ設定	2007/05/30 DPI対応
                '// -----------------------------------------------
                'ADD START 2007/07/04
                If Me.Width < spdAirCond_0.Width + (13 * DPIUtil.GBL_DPIFactorX) Then
                    wWidth = spdAirCond_0.Width + (13 * DPIUtil.GBL_DPIFactorX)
                End If
                'ADD START 2007/07/04
                If Me.Height < (167 * DPIUtil.GBL_DPIFactorY) Then
                    wHeight = (167 * DPIUtil.GBL_DPIFactorY)
                End If
                Me.SetBounds(wLeft, wTop, wWidth, wHeight)
            End If

            '閉じるボタン 
            cmdCLOSE.Left = Me.ClientRectangle.Width - cmdCLOSE.Width - (4 * DPIUtil.GBL_DPIFactorX)

            'パネル
            Panel1.Dock = DockStyle.Bottom

            ' Panel1 takes all client height left after the status bar and Picture2.
            hDpiPosition = Me.ClientRectangle.Height - stbAirCond.Height - Picture2.Height
            Panel1.Height = hDpiPosition
            ' RowCount is tested as a number, zero meaning false; an empty sheet has no Rows(0) to
            ' measure, so its height is left unchanged.
            If spdAirCond_0_Sheet1.RowCount Then
                hDpiPosition = spdAirCond_0_Sheet1.ColumnHeader.Rows(0).Height + spdAirCond_0_Sheet1.Rows(0).Height * 2 + 2
                spdAirCond_0.SetBounds(spdAirCond_0.Left, spdAirCond_0.Top, spdAirCond_0.Width, hDpiPosition)
            End If
            If spdAirCond_1_Sheet1.RowCount Then
                hDpiPosition = spdAirCond_1_Sheet1.ColumnHeader.Rows(0).Height + spdAirCond_1_Sheet1.Rows(0).Height * 2 + 2
                spdAirCond_1.SetBounds(spdAirCond_1.Left, spdAirCond_1.Top, spdAirCond_1.Width, hDpiPosition)
            End If

            ' Widths are recomputed after the heights on every resize while not minimized.
            Call mResetSPDWidth()
        End If

        '// -----------------------------------------------
        '//　処理中フラグを解除する
        '// -----------------------------------------------
        am = 0
    End Sub

    '2007/05/30 DPI対応 ADD END

    '********************************************************************************
    '*	[機能]	冷房・暖房（RadioButton）のサブルーチン
    '*	[戻値]	なし
    '*	[引数]	なし
    '*                  
    '*	[注意]	
    '********************************************************************************
    Private Sub optSeason_CheckedChanged(ByVal EventSender As System.Object, ByVal EventArgs As System.EventArgs)
        ' Both buttons raise CheckedChanged, including the one being cleared; testing Checked
        ' limits DispChange to one call per switch.
        If EventSender.Checked Then
            Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(EventSender)
            Call DispChange()
        End If
    End Sub

    Public Property gblsExecActivated() As Boolean
        Get
            Return PVT_IsExecActivated
        End Get
        Set(ByVal Value As Boolean)
            PVT_IsExecActivated = Value
        End Set
    End Property

    ''' <summary>
    ''' Buf2 is stored as the same array, not a copy, so changes the caller makes to it later show
    ''' up on the next paint.
    ''' </summary>
    Public Sub BMPSend(ByVal obj As Bitmap, ByVal Buf2() As Ental.Ace_Ental)

        PVT_bmp2 = obj
        EntalBuf2 = Buf2

        ' DoEvents lets queued messages, such as a pending activation, run before the sheets are
        ' sized and the form is shown.
        Call System.Windows.Forms.Application.DoEvents()
        Dim wTmpTop As Integer
        If spdAirCond_0_Sheet1.RowCount Then
            wTmpTop = spdAirCond_0_Sheet1.ColumnHeader.Rows(0).Height + spdAirCond_0_Sheet1.Rows(0).Height * 2 + 2
            spdAirCond_0.SetBounds(spdAirCond_0.Left, spdAirCond_0.Top, spdAirCond_0.Width, wTmpTop)
        End If
        If spdAirCond_1_Sheet1.RowCount Then
            wTmpTop = spdAirCond_1_Sheet1.ColumnHeader.Rows(0).Height + spdAirCond_1_Sheet1.Rows(0).Height * 2 + 2
            spdAirCond_1.SetBounds(spdAirCond_1.Left, spdAirCond_1.Top, spdAirCond_1.Width, wTmpTop)
        End If

        MyBase.Visible = True

    End Sub

    ''' <summary>
    ''' Draws the stored image at its own size from the top-left corner, then each label; nothing is
    ''' drawn until an image has been sent.
    ''' </summary>
    Private Sub Picture1_Paint(ByVal EventSender As System.Object, ByVal EventArgs As System.Windows.Forms.PaintEventArgs) Handles Picture1.Paint
        Dim f As Font = New Font("ＭＳ Ｐ明朝", 14, System.Drawing.FontStyle.Regular)
        Dim f2 As Font = New Font("ＭＳ Ｐ明朝", 10, System.Drawing.FontStyle.Regular)
        Dim f3 As Font = New Font("ＭＳ ゴシック", 11, System.Drawing.FontStyle.Regular)
        Dim i As Short

        If Not (PVT_bmp2 Is Nothing) Then
            EventArgs.Graphics.DrawImage(PVT_bmp2, 0, 0, PVT_bmp2.Width, PVT_bmp2.Height)
            ' At most 101 entries are read; an X of -1 ends the list early.
            For i = 0 To 100
                If EntalBuf2(i).X = -1 Then Exit For
                ' Each label is moved to its X,Y point and turned by ARG degrees about that point,
                ' so the text's top-left corner sits there; ResetTransform below stops one label's
                ' transform carrying into the next.
                EventArgs.Graphics.TranslateTransform(EntalBuf2(i).X, EntalBuf2(i).Y)
                EventArgs.Graphics.ScaleTransform(1, 1)

                EventArgs.Graphics.RotateTransform(EntalBuf2(i).ARG)
                ' Flag True draws white text in the 11-point font; otherwise FType "a" gives 14
                ' points, "b" 10 points and any other value 11 points, all in black.
                If EntalBuf2(i).Flag = False Then

                    If EntalBuf2(i).FType = "a" Then
                        EventArgs.Graphics.DrawString(EntalBuf2(i).MojiText, f, Brushes.Black, -0, -0)
                    ElseIf EntalBuf2(i).FType = "b" Then
                        EventArgs.Graphics.DrawString(EntalBuf2(i).MojiText, f2, Brushes.Black, -0, -0)
                    Else
                        EventArgs.Graphics.DrawString(EntalBuf2(i).MojiText, f3, Brushes.Black, -0, -0)
                    End If
                Else
                    EventArgs.Graphics.DrawString(EntalBuf2(i).MojiText, f3, Brushes.White, -0, -0)
                End If
                EventArgs.Graphics.ResetTransform()
            Next i
        End If
        ' The three fonts are created on every paint and released here.
        f.Dispose()
        f2.Dispose()
        f3.Dispose()
    End Sub

    '********************************************************************************
    '*	[機能]  スプレッドのマウスクリックイベント
    '*	[戻値]  なし
    '*	[引数]  Eventsender     As Object       - イベント発生元
    '* 　　    EventArgs       As FpSpreadEvent- イベント詳細
    '*	[注意]	
    '********************************************************************************
    Private Sub spdAirCond_0_CellClick(ByVal Eventsender As System.Object, ByVal EventArgs As FarPoint.Win.Spread.CellClickEventArgs) Handles spdAirCond_0.CellClick
        ' Cancelling stops the sheet acting on the click; the other three handlers do the same for
        ' double clicks and for the second sheet.
        EventArgs.Cancel = True             'マウスポインタを通常に戻す。        
    End Sub

    '********************************************************************************
    '*	[機能]  スプレッドのマウスダブルクリックイベント
    '*	[戻値]  なし
    '*	[引数]  Eventsender     As Object       - イベント発生元
    '* 　　    EventArgs       As FpSpreadEvent- イベント詳細
    '*	[注意]	
    '********************************************************************************
    Private Sub spdAirCond_0_CellDoubleClick(ByVal Eventsender As System.Object, ByVal EventArgs As FarPoint.Win.Spread.CellClickEventArgs) Handles spdAirCond_0.CellDoubleClick
        EventArgs.Cancel = True             'マウスポインタを通常に戻す。
    End Sub

    '********************************************************************************
    '*	[機能]  スプレッドのマウスクリックイベント
    '*	[戻値]  なし
    '*	[引数]  Eventsender     As Object       - イベント発生元
    '* 　　    EventArgs       As FpSpreadEvent- イベント詳細
    '*	[注意]	
    '********************************************************************************
    Private Sub spdAirCond_1_CellClick(ByVal Eventsender As System.Object, ByVal EventArgs As FarPoint.Win.Spread.CellClickEventArgs) Handles spdAirCond_1.CellClick
        EventArgs.Cancel = True             'マウスポインタを通常に戻す。        
    End Sub

    '********************************************************************************
    '*	[機能]  スプレッドのマウスダブルクリックイベント
    '*	[戻値]  なし
    '*	[引数]  Eventsender     As Object       - イベント発生元
    '* 　　    EventArgs       As FpSpreadEvent- イベント詳細
    '*	[注意]	
    '********************************************************************************
    Private Sub spdAirCond_1_CellDoubleClick(ByVal Eventsender As System.Object, ByVal EventArgs As FarPoint.Win.Spread.CellClickEventArgs) Handles spdAirCond_1.CellDoubleClick
        EventArgs.Cancel = True             'マウスポインタを通常に戻す。
    End Sub

    '********************************************************************************
    '*	[機能]	スプレッドの幅を調整するサブルーチン	
    '*	[戻値]	なし
    '*	[引数]	なし
    '*                  
    '*	[注意]	
    '********************************************************************************
    Private Sub mResetSPDWidth()

        Dim c As Short
        Dim wWidth As Integer
        Dim wSheet As FarPoint.Win.Spread.SheetView

        wSheet = spdAirCond_0_Sheet1
        With wSheet
            ' Sheet width is the sum of all column widths plus the row header, a vertical scroll
            ' bar and 1 pixel; three 60-pixel columns, a 40-pixel header and a 17-pixel bar give
            ' 180 + 40 + 17 + 1 = 238.
            wWidth = 0
            For c = 0 To .ColumnCount - 1
                wWidth = wWidth + .Columns(c).Width
            Next c

            spdAirCond_0.Width = wWidth + .RowHeader.Columns(0).Width + SystemInformation.VerticalScrollBarWidth + 1
            ' 国際化対応() 2005/06/10
            'スクロールバーの幅の分を加算するように修正
        End With

        ' The second sheet is sized by the same rule, independently of the first.
        wSheet = spdAirCond_1_Sheet1
        With wSheet
            wWidth = 0
            For c = 0 To .ColumnCount - 1
                wWidth = wWidth + .Columns(c).Width
            Next c

            spdAirCond_1.Width = wWidth + .RowHeader.Columns(0).Width + SystemInformation.VerticalScrollBarWidth + 1
            ' 国際化対応() 2005/06/10
            'スクロールバーの幅の分を加算するように修正
        End With

    End Sub

    '********************************************************************************
    '*	[機能]	コントロールアレイを初期化する
    '*	[戻値]	なし
    '*	[引数]	なし
    '*                  
    '*	[注意]	
    '********************************************************************************
    Private Sub mInitCtrlArray()

        ' Enter Procedure
        AppMain.GBLDebugTrace.ZZEnt("mInitCtrlArray")

        optSeason(0) = _optSeason_0
        optSeason(1) = _optSeason_1
        ' Handlers are removed before being added, so calling FormLoad again does not attach them
        ' twice and run DispChange twice per switch.
        RemoveHandler _optSeason_0.CheckedChanged, AddressOf optSeason_CheckedChanged
        RemoveHandler _optSeason_1.CheckedChanged, AddressOf optSeason_CheckedChanged
        AddHandler _optSeason_0.CheckedChanged, AddressOf optSeason_CheckedChanged
        AddHandler _optSeason_1.CheckedChanged, AddressOf optSeason_CheckedChanged

        ' Exit Procedure
        AppMain.GBLDebugTrace.ZZExit("mInitCtrlArray")

    End Sub
End Class
