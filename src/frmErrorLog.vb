' Shows error messages in a list box that other code fills through ElgClearLog, ElgAddMessage and
' ElgSetTitle, and lets the user print them or close the window. FormLoad applies DPI scaling
' once, loads the icon and lays out the controls, and every later resize repeats that layout
' through ResizeControl. Printing is split across pages: cmdPRN_Click resets the shared
' printingPosition and starts a PrintDocument, and pd_PrintPage advances that index line by line
' until every item is printed.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Printing
Friend Class frmErrorLog
    Inherits System.Windows.Forms.Form
	'
	' マスタ編集画面のタイトル
	'
	Private PVTloadFlag As Boolean
	'
	' アイコン番号
	'
	Private PVT_Icon As Integer
	'
	' 印刷用に使用する変数
	'
	Private printingPosition As Integer
	''' <summary>
	''' Set from AppUtilForDotNet.getPrintingFont just before each print job, and read by
	''' pd_PrintPage for every line and for the line spacing.
	''' </summary>
	Private printingFont As Font
	
	' 画面の多重起動に対応。
	Private PVTDPIResize As Boolean = False

    Private Sub cmdEND_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdEND.Click
        On Error GoTo CATCH_EXCEPTION
        AppMain.GBLDebugTrace.ZZStart("frmErrorLog:cmdEND_Click")

        Me.Close()

        Exit Sub

CATCH_EXCEPTION:
        ' 例外トレースログ出力
        AppMain.GBLDebugTrace.TraceBack()
    End Sub

    Public Sub ElgClearLog()
        AppMain.GBLDebugTrace.ZZEnt("ElgClearLog")

        Me.lstErrorLog.Items.Clear()

        AppMain.GBLDebugTrace.ZZExit("ElgClearLog")
    End Sub

    Public Sub ElgAddMessage(ByRef message As String)
        AppMain.GBLDebugTrace.ZZEnt("ElgAddMessage")

        Me.lstErrorLog.Items.Add(message)

        AppMain.GBLDebugTrace.ZZExit("ElgAddMessage")
    End Sub

    Private Sub ResizeControl()
        Dim w As Integer
        Dim h As Integer
        Dim clientWidth As Integer
        Dim noClientWidth As Integer

        AppMain.GBLDebugTrace.ZZEnt("ResizeControl")

        'This window is not minimized.
        If Me.WindowState <> System.Windows.Forms.FormWindowState.Minimized Then

            ' 最小幅・最小高 に満たないとき
            If Me.WindowState = System.Windows.Forms.FormWindowState.Normal Then
                '縦横のサイズを取得し、下限ならそこまで広げる
                w = Me.Width
                noClientWidth = Me.Width - Me.ClientRectangle.Width
                ' The minimum client width fits both buttons plus 24 scaled pixels of spacing; for
                ' example, with a factor of 1.0 and 80-pixel buttons, a 150-pixel client area is
                ' widened to 184 plus the border width.
                If Me.ClientRectangle.Width < (Me.cmdEND.Width + Me.cmdPRN.Width + 24 * DPIUtil.GBL_DPIFactorX) Then
                    w = CInt(Me.cmdEND.Width + Me.cmdPRN.Width + 24 * DPIUtil.GBL_DPIFactorX + noClientWidth)
                End If

                h = Me.Height
                ' The height floor is 190 pixels times the vertical DPI factor, so 1.5 gives 285.
                If h < 190 * DPIUtil.GBL_DPIFactorY Then
                    h = CInt(190 * DPIUtil.GBL_DPIFactorY)
                End If

                Me.SetBounds(Me.Left, Me.Top, w, h)
            End If

            '再取得
            clientWidth = Me.ClientRectangle.Width
            '本体(Top/Left)・リサイズ(Width, Height)
            Me.lstErrorLog.Width = clientWidth
            ' Keeps the close button right-aligned with an 8-pixel scaled margin, and the print
            ' button is placed from its position.
            Me.cmdEND.Left = Me.ClientRectangle.Width - 8 * DPIUtil.GBL_DPIFactorX - Me.cmdEND.Width
            Me.cmdPRN.Left = Me.cmdEND.Left - 8 * DPIUtil.GBL_DPIFactorX - Me.cmdEND.Width

            ' The list box fills the area from its own top down to the bottom of the client area.
            Me.lstErrorLog.Height = Me.ClientRectangle.Height - Me.lstErrorLog.Top

        End If

        AppMain.GBLDebugTrace.ZZExit("ResizeControl")
    End Sub

    Private Sub cmdPRN_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPRN.Click
        On Error GoTo CATCH_EXCEPTION
        AppMain.GBLDebugTrace.ZZStart("frmErrorLog:cmdPRN_Click")

        Dim errCount As Short
        Dim errMsg1 As String
        Dim errMsg2 As Short
        Dim msg As String

        '印刷するかを尋ねる
        errCount = 0
        ' More than 32767 items overflows Short, and that error goes to CATCH_EXCEPTION, so no
        ' print job starts.
        errCount = CShort(Me.lstErrorLog.Items.Count)

        errMsg1 = CStr(errCount) & "個のエラーメッセージが有ります。" & Chr(13) & "印刷しますか？"
        errMsg2 = CShort(MsgBox(errMsg1, MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "MECH エラーリストの印刷"))

        If errMsg2 = MsgBoxResult.Yes Then

            printingFont = AppUtilForDotNet.getPrintingFont()
            ' 印刷開始
            Dim pd As New Printing.PrintDocument()
            AddHandler pd.PrintPage, New PrintPageEventHandler(AddressOf pd_PrintPage)
            ' Starts every job from the first item, because pd_PrintPage only draws the header
            ' while the index is zero.
            printingPosition = 0 '印刷位置をクリア
            pd.Print()

        End If

        Me.Enabled = True

        Exit Sub

CATCH_EXCEPTION:
        ' Errors numbered 482 skip the message box, but the form is still re-enabled below.
        If Err.Number <> 482 Then
            msg = "印刷中にエラーが発生しました。" & Err.Description & "(" & Err.Number & ")"
            MsgBox(msg, MsgBoxStyle.Critical, My.Application.Info.ProductName & " エラーリストの印刷")
        End If

' Reached only through the error path, so Me.Enabled is restored in both outcomes.
EXIT_FUNCTION:

        Me.Enabled = True
    End Sub

    Private Sub Form_Initialize()
        On Error GoTo CATCH_EXCEPTION
        AppMain.GBLDebugTrace.ZZStart("frmErrorLog:Form_Initialize")

        PVTloadFlag = False

        Exit Sub
CATCH_EXCEPTION:
        ' 例外トレースログ出力
        AppMain.GBLDebugTrace.TraceBack()
    End Sub

    Sub FormLoad()

        On Error GoTo CATCH_EXCEPTION
        AppMain.GBLDebugTrace.ZZStart("frmErrorLog:Form_Load")

        ' 画面の多重起動に対応。
        If PVTDPIResize = False Then
            'DPIサイズを反映して処理する
            DPIUtil.AllResizeByDPI(Me, True)
            ' Stops a repeated FormLoad call on the same instance from scaling the controls a
            ' second time.
            PVTDPIResize = True
        End If
        PVTloadFlag = True
        ' アイコンのロード
        AppUtilForDotNet.Load_Image("icons-a.ico", Me.Icon)
        ' Form自体に、拡大版アイコンをセット
        Me.Icon = Me.Icon

        ' Applies the minimum size and the control layout right after the DPI scaling has changed
        ' control sizes.
        ResizeControl()

        Exit Sub
CATCH_EXCEPTION:
        ' 例外トレースログ出力
        AppMain.GBLDebugTrace.TraceBack()
    End Sub

    Private Sub frmErrorLog_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize
        On Error GoTo CATCH_EXCEPTION
        AppMain.GBLDebugTrace.ZZStart("frmErrorLog:Form_Resize")

		'ResizeControl
		ResizeControl()

		Exit Sub
CATCH_EXCEPTION:
		' 例外トレースログ出力
        AppMain.GBLDebugTrace.TraceBack()
	End Sub
	
    Public Sub ElgSetTitle(ByRef title As String)
        AppMain.GBLDebugTrace.ZZEnt("ElgSetTitle")

		Me.Text = title

        AppMain.GBLDebugTrace.ZZExit("ElgSetTitle")
    End Sub

    Private Sub frmErrorLog_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        On Error GoTo CATCH_EXCEPTION
        AppMain.GBLDebugTrace.ZZStart("frmErrorLog:Form_Unload")

        PVTloadFlag = False

        Exit Sub
CATCH_EXCEPTION:
        ' 例外トレースログ出力
        AppMain.GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' Called once per page. The first page, with index 0, gets a header and a blank line. Items
    ''' are then drawn until the next line would pass the bottom margin. For example, with 120 items
    ''' and room for 50 lines, the pages end at indexes 48, 98 and 120. An empty list prints only
    ''' the header.
    ''' </summary>
    Private Sub pd_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim y As Single = e.MarginBounds.Top '現在の印字位置
        Dim x As Single = e.MarginBounds.Left
        Dim i As Integer = 0
        Dim message As String = Nothing

        'ヘッダ
        If printingPosition = 0 Then

            'ヘッダーの印字
            message = "＊＊＊　" & Me.Text & "　＊＊＊"
            e.Graphics.DrawString(message, Me.printingFont, Brushes.Black, x, y)
            y += Me.printingFont.GetHeight(e.Graphics) * 2

        End If

        ' The room test uses the font's Height, while y advances by GetHeight for the page
        ' graphics.
        While ((e.MarginBounds.Bottom > (y + Me.printingFont.Height)) AndAlso (Me.printingPosition < Me.lstErrorLog.Items.Count))

            message = Me.lstErrorLog.Items(printingPosition).ToString
            'データの印字
            e.Graphics.DrawString(message, Me.printingFont, Brushes.Black, x, y)
            printingPosition += 1
            y += Me.printingFont.GetHeight(e.Graphics)
        End While

        ' Resetting to zero here lets a later print, or a second pass by the print controller,
        ' start again with the header.
        If Me.printingPosition >= Me.lstErrorLog.Items.Count Then
            e.HasMorePages = False
            '書き終わった後は印刷位置をクリアする
            printingPosition = 0
            Exit Sub
        Else
            e.HasMorePages = True
        End If

    End Sub
End Class
