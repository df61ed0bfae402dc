' Shows the unit-count options and a short text field from the global GBL_Bukken record so they
' can be edited on an MDI child window, then writes them back and saves the record to a file.
' FormLoad must be called from outside to apply DPI scaling and attach the MDI parent.
' Activate_Renamed then sizes the window and loads the controls once, guarded by FrmActivateFlag.
' OK saves through mSaveData and closes, Cancel only closes, and either way FormClosed brings
' frmMSelKeito back.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Public Class frmMSelPrnACPMKigou
	Inherits System.Windows.Forms.Form
	'----------------------------------------------------------------------------------
	'   印刷処理 - マルチパッケージ形空気調和機の空調機記号の入力
    '----------------------------------------------------------------------------------
    '----------------------------------------------------------------------------------
    '   Private 変数宣言
    '----------------------------------------------------------------------------------
    '************************************************************************************************
    '   処理モード
    Private FrmActivateFlag As Short   'FORMのアクティブ化ﾌﾗｸﾞ

    ''' <summary>
    ''' True only while InitializeComponent runs, so Resize_Renamed returns early instead of
    ''' touching controls that are not built yet.
    ''' </summary>
    Private IsInitializing As Boolean

    ''' <summary>
    ''' Makes DPI scaling run once even if FormLoad is called again, since scaling twice would
    ''' enlarge the controls again.
    ''' </summary>
    Private PVTDPIResize As Boolean = False

    Public Declare Auto Function GetWindowLongW Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal nIndex As Integer) As Integer
    Public Declare Auto Function SetWindowLongW Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal nIndex As Integer, ByVal dwNewLong As Integer) As Integer

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        IsInitializing = True
        InitializeComponent()
        IsInitializing = False
    End Sub

    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)


        ' WM_CREATE arrives as the window is created, before the form is shown.
        Const WM_CREATE As Integer = &H1
        Select Case m.Msg
            Case WM_CREATE
                ' Index -16 is GWL_STYLE, the window style bits.
                Dim ret As UInteger = GetWindowLongW(Me.Handle, -16)
                ' &HC00000 is WS_CAPTION. Masking it off removes the title bar, so the form fills
                ' the MDI area as a plain panel.
                SetWindowLongW(Me.Handle, -16, CInt(ret And Not &HC00000UL))
        End Select
        MyBase.WndProc(m)
    End Sub

    '' 2013/09/06 覚書No.347 UPD-START スプラッシュ中に他アプリに移るとFormが消える
    Public Sub FormLoad()
        On Error GoTo ErrorHandler
        GBLDebugTrace.ZZStart("frmMSelPrnACPMKigou:Form_Load")

        '2013/03/22 ADD-START 旧PCで検証のため
        If Not PVTDPIResize Then
            Call DPIUtil.AllResizeByDPI(Me, False)
            PVTDPIResize = True
        End If
        '2013/03/22 ADD-E N D

        FrmActivateFlag = 0

        ' Attaching to the main form's MDI client is what Resize_Renamed relies on when it sizes
        ' to that client area.
        Me.MdiParent = GBL_Appli.GetMainForm

        Me.Text = "マルチパッケージ形空気調和機の空調機記号の入力"

        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()
    End Sub
    '' 2013/09/06 覚書No.347 UPD-END

    '----------------------------------------------------------------------------------
    '   機      能: form上でのｱｸﾃｨｳﾞ化ｲﾍﾞﾝﾄを受け取り、最初の1回だけ
    '               処理を行います
    '   引      数: なし
    '   返      値: なし
    '   機能／制限: なし
    '----------------------------------------------------------------------------------
    Public Sub Activate_Renamed()
        '「2度呼ばれ」を回避する
        If FrmActivateFlag = 0 Then
            On Error GoTo ErrorHandler
            GBLDebugTrace.ZZStart(ModuleName:="frmMSelPrnACPMKigou:Activate_Renamed")
            ' Sizing comes before loading the data, so the panel is already positioned when the
            ' controls are filled.
            Resize_Renamed()
            mShowData()
            System.Windows.Forms.Application.DoEvents()
            frmACE.MDIEnabled = True
            ' The flag is set last. An error above jumps to the handler with the flag still 0, so
            ' the next activation tries again, and txtKaisuu_Leave does not truncate until loading
            ' has finished.
            FrmActivateFlag = 1
        End If

        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()
    End Sub
    '----------------------------------------------------------------------------------
    '   機      能: 画面データの表示
    '   引      数: なし
    '   返      値: なし
    '   機能／制限: なし
    '----------------------------------------------------------------------------------
    Public Sub mShowData()
        On Error GoTo ErrorHandler
        GBLDebugTrace.ZZStart(ModuleName:="frmMSelPrnACPMKigou:mShowData")
        With GBL_Bukken
            ' 屋内機
            optMultiINum1.Checked = (.MultiINum = 0)
            optMultiINum2.Checked = (.MultiINum = 1)
            optMultiINum3.Checked = (.MultiINum = 2)
            ' 屋外機
            optMultiONum1.Checked = (.MultiONum = 0)
            optMultiONum2.Checked = (.MultiONum = 1)
            txtMultiNum.Text = Trim(.CMultiNum)
        End With
        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()
    End Sub

    Public Sub Resize_Renamed()
        If IsInitializing Then
            Exit Sub
        End If

        If Me.WindowState <> System.Windows.Forms.FormWindowState.Minimized Then
            ' Fills the whole MDI client area, unless the form is minimized.
            Call Me.SetBounds(0, 0, frmACE.GetMdiClient.ClientRectangle.Width, frmACE.GetMdiClient.ClientRectangle.Height)
            ' Centres the panel horizontally. For a form width of 1000 and a panel width of 600, x
            ' is (1000-600)/2 = 200.
            pnlMain.SetBounds(CInt((Me.Width - pnlMain.Width) / 2), 0, pnlMain.Width, pnlMain.Height)
        End If

    End Sub

    Private Sub txtKaisuu_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtMultiNum.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000

        ' 2005/02/07　追加
        If KeyCode = System.Windows.Forms.Keys.Enter Then
            ' Pressing Enter applies the same truncation as leaving the field.
            txtKaisuu_Leave(txtMultiNum, New System.EventArgs())
        End If
    End Sub
    '
    Private Sub txtKaisuu_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtMultiNum.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        eventArgs.KeyChar = Chr(KeyAscii)
        ' A character that converts to code 0 is swallowed instead of being inserted.
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    '--------------------------------------------------------------------------------
    Private Sub txtKaisuu_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMultiNum.Leave
        On Error GoTo ErrorHandler
        GBLDebugTrace.ZZStart(ModuleName:="frmMSelPrnACPMKigou:txtKaisuu_Leave")

        If FrmActivateFlag = 1 Then
            ' Keeps what MidB returns from byte 1 for 6 bytes, so the stored text stays within
            ' that byte count.
            txtMultiNum.Text = AppUtilForDotNet.MidB(txtMultiNum.Text, 1, 6)
        End If

        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()
    End Sub
    '------------------------------------------------------------------------------------------------------
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' 閉じる時にデータを保存する
        On Error GoTo ErrorHandler
        GBLDebugTrace.ZZStart(ModuleName:="frmMSelPrnACPMKigou:cmdOK_Click")

        ' Saving happens before Close because closing triggers FormClosed, which switches back to
        ' frmMSelKeito.
        Call mSaveData()

        Me.Close()

        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()
    End Sub
    '----------------------------------------------------------------------------------
    '   機      能: 画面データの保存
    '   引      数: なし
    '   返      値: なし
    '   機能／制限: なし
    '----------------------------------------------------------------------------------
    Public Sub mSaveData()
        On Error GoTo ErrorHandler
        GBLDebugTrace.ZZStart(ModuleName:="frmMSelPrnACPMKigou:mShowData")

        On Error GoTo ErrorHandler

        With GBL_Bukken
            '' ｸﾞﾛｰﾊﾞﾙ変数への書き込み
            ' 屋内機
            .MultiINum = IIf(optMultiINum1.Checked, 0, IIf(optMultiINum2.Checked, 1, 2))
            ' 屋外機
            .MultiONum = IIf(optMultiONum1.Checked, 0, 1)
            ' Stored as typed. mShowData trims it when showing it again.
            .CMultiNum = txtMultiNum.Text

            ' Runs before PutBukkenData, so whatever it sets on GBL_Bukken is in place when the
            ' record is written.
            .setDataForFilePut() '' 2015/09/03 Addition

            'ﾌｧｲﾙ書き込み()
            '' 2016/02/04 UPD-START 計画管理
            FIL_Bukken.PutBukkenData(GBL_WorkingDirectory & ".BKN", GBL_Bukken)
            '' 2016/02/04 UPD-E N D
        End With

        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()
    End Sub
    '------------------------------------------------------------------------------------------------------
    Private Sub cmdCANCEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCANCEL.Click
        On Error GoTo ErrorHandler
        GBLDebugTrace.ZZStart(ModuleName:="frmMSelPrnACPMKigou:cmdCANCEL_Click")
        ' Cancel closes without calling mSaveData, so GBL_Bukken keeps its earlier values.
        Me.Close()

        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()
    End Sub


    Private Sub frmMSelPrnACPMKigou_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Runs on every close, whether from OK, Cancel or elsewhere. It shows frmMSelKeito again,
        ' resizes it, and puts focus back on its spdMSelKeitou grid.
        frmMSelKeito.Show()
        frmMSelKeito.Resize_Renamed()
        frmMSelKeito.spdMSelKeitou.Visible = True
        frmMSelKeito.spdMSelKeitou.Focus()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        MsgBox(gcConvertToLetter("", TextBox1.Text))
    End Sub
End Class
