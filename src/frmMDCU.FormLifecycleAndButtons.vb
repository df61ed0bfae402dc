' Runs the double-coil air-conditioning calculation form: FormLoad resets the room, zone and DCU
' records, draws the airflow unit labels and sets up the grids, then FormActivate fills and shows
' the tabs once. FormLoad saves a copy of gblAce.GBL_KEITOU so that Cancel can restore it. OK runs
' Santei, writes DCUDATA to the .DCU file, writes the room and system data, and returns to the
' system selection form. FrmActivateFlag is shared state: FormLoad sets it to 0, FormActivate sets
' it to 1, and control handlers act only once it is 1. FormLoad must therefore run before
' FormActivate.
Option Strict Off
Option Explicit On

Imports System.Windows.Forms
Imports ace_r3.frmACE
Imports ACE_R3.Ental
Imports ACE_R3.Ental2
Imports AppUtilForDotNet
Imports AE00SS1


Partial Friend Class frmMDCU
	Inherits System.Windows.Forms.Form

    'コントロールの配列定義。プロパティのインデックス指定を行う。

    '部屋データ,部屋ゾーンデータ,ＤＣＵファイルレコード,コース毎データ

    '風量計算用の乗数

    ''保存するように変更

    ' エンタルピ配列定義


    '再入チェック用


    Private Sub chkGaikiSeigyoCO2_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkGaikiSeigyoCO2.CheckStateChanged

        ' Any error jumps to ErrorHandler, which only traces back, so a failure here leaves
        ' DCUDATA partly updated.
        On Error GoTo ErrorHandler

        Const ThisMethodName = "frmMACU:chkGaikiSeigyoCO2_Click"
        GBLDebugTrace.ZZStart(ThisMethodName)

        ' Only after FormActivate has set the flag to 1 is the check state copied and Init_AceMUnt
        ' rerun. State changes raised while the form is still loading are ignored, so setting up
        ' the controls cannot rewrite the record.
        If FrmActivateFlag = 1 Then
            DCUDATA.Ventirate.GaikiSeigyoCO2 = chkGaikiSeigyoCO2.CheckState
            Init_AceMUnt()
        End If

        Exit Sub

ErrorHandler:
        GBLDebugTrace.TraceBack()

    End Sub


    Private Sub cmdCANCEL_Click(ByVal EventSender As System.Object, ByVal EventArgs As System.EventArgs) Handles cmdCANCEL.Click

        On Error GoTo ErrorHandler

        Const ThisMethodName = "frmMACU:cmdCANCEL_Click"
        GBLDebugTrace.ZZStart(ThisMethodName)

        '系統データ復元
        gblAce.GBL_KEITOU = PVT_KeitouBk

        ' With the saved system record put back, the room selection form is shown, activated and
        ' laid out again, and MDI is re-enabled before this form closes.
        frmMSelRoom.Show()
        frmMSelRoom.FormActivate()
        frmMSelRoom.Resize_Renamed()
        frmACE.MDIEnabled = True
        frmMSelRoom.Activate()

        Me.Close()

        Exit Sub

ErrorHandler:
        GBLDebugTrace.TraceBack()

        ' On error the form and the MDI frame are re-enabled so that the user is not left with a
        ' locked window.
        Me.Enabled = True
        frmACE.MDIEnabled = True

    End Sub

    Private Sub cmdExtend_Click(ByVal EventSender As System.Object, ByVal EventArgs As System.EventArgs) Handles cmdExtend.Click

        On Error GoTo ErrorHandler

        Const ThisMethodName = "frmMACU:cmdExtend_Click"
        GBLDebugTrace.ZZStart(ThisMethodName)

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        '20080428 始
        frmMSenzu.gblsExecActivated = False
        ' The chart form is loaded with its activation flag cleared and output kind 2, then shown
        ' before its state is set.
        frmMSenzu.FormLoad()
        frmMSenzu.OutKind = 2
        frmMSenzu.Show()
        '20080428 終

        Dim fs As Integer : fs = gblAce.GBL_KEITOU.Syukei
        ' fs is the system's Syukei value, replaced by 20103 when gblIsPacGaichoKi is true; it is
        ' passed to Setstate together with the calculation kind.
        If gblIsPacGaichoKi(gblAce.GBL_KEITOU) Then fs = 20103

        frmMSenzu.Setstate(fs, DCUDATA.Capacity.KeisanKubun)
        Dim flgs As Short : flgs = Draw空気線図(frmMSenzu) 'FCUに合わせ前回の状態戻し画面更新

        frmMSenzu.Enabled = True
        Me.Cursor = System.Windows.Forms.Cursors.Default
        frmMSenzu.Cursor = System.Windows.Forms.Cursors.Default

        '印刷用に書き込んでおく
        ' 20081027 add start
        Dim i As Short
        ' Copies entries 0 to 100 (101 in all) of EntalBuf into EntalBuf2 field by field, then
        ' hands that snapshot and PVT_bmp2 to the chart form for printing; both arrays need at
        ' least 101 elements.
        For i = 0 To 100
            EntalBuf2(i).X = EntalBuf(i).X
            EntalBuf2(i).Y = EntalBuf(i).Y
            EntalBuf2(i).ARG = EntalBuf(i).ARG
            EntalBuf2(i).MojiText = EntalBuf(i).MojiText
            EntalBuf2(i).Flag = EntalBuf(i).Flag
            EntalBuf2(i).FType = EntalBuf(i).FType
        Next i

        frmMSenzu.BMPSend(PVT_bmp2, EntalBuf2)

        frmMSenzu.Picture1.Invalidate()
        ' 20081027 add end

        Dim W As Object


        W = System.Windows.Forms.SystemInformation.VerticalScrollBarWidth

        Dim ratio As Single
        ratio = (1.2 * frmMSenzu.Picture1.Width) / (572 * DPIUtil.GBL_DPIFactorX - W)

        ' Keeps the horizontal scroll position and scrolls the chart panel down by 100 pixels
        ' scaled by the vertical DPI factor.
        frmMSenzu.Panel1.AutoScrollPosition = New System.Drawing.Point(frmMSenzu.Panel1.AutoScrollPosition.X, 100 * DPIUtil.GBL_DPIFactorY)

        Exit Sub

ErrorHandler:
        GBLDebugTrace.TraceBack()

        Me.Enabled = True
        frmACE.MDIEnabled = True

    End Sub

    ' 20101223
    Private Sub cmdOK_Click(ByVal EventSender As System.Object, ByVal EventArgs As System.EventArgs) Handles cmdOK.Click
        ' Pending window messages are processed before the save begins.
        System.Windows.Forms.Application.DoEvents()

        On Error GoTo ErrorHandler

        Const ThisMethodName = "frmMACU:cmdOK_Click"
        GBLDebugTrace.ZZStart(ThisMethodName)

        Dim rc As Short
        Dim fileNo As Short
        Dim fileErr As Short

        fileErr = 0

        ' The tab-change handler is called directly for the tab now shown, so it does its work for
        ' the current page before saving. With Syukei 20101 or calculation kind 3 this applies to
        ' tabs 0 and 2; otherwise it applies to tabs 0 and 3.
        If gblAce.GBL_KEITOU.Syukei = 20101 Or DCUDATA.Capacity.KeisanKubun = 3 Then
            'dcu外調機以外は、システム風量があるため
            If tabMACU.SelectedIndex = 0 Or tabMACU.SelectedIndex = 2 Then
                tabMACU_SelectedIndexChanged(EventSender, EventArgs)
            End If
        Else
            '風量計算での基本シート更新
            If tabMACU.SelectedIndex = 0 Or tabMACU.SelectedIndex = 3 Then
                tabMACU_SelectedIndexChanged(EventSender, EventArgs)
            End If
        End If

        '基本条件の取得
        getACUBasicCond()




        rc = Santei()
        ' FileClose with no argument closes every file opened through the Visual Basic file
        ' functions before the .DCU file is opened.
        FileClose()

        Dim DCUFileName As String
        ' The extension is appended straight to the working directory string, so "C:\work\job"
        ' becomes "C:\work\job.DCU".
        DCUFileName = gblAce.GBL_WorkingDirectory & ".DCU"

        'ファイルオープン
        Const DCUNAME = "RAND_W"

        ' A negative handle marks an open failure; it is kept in fileErr and reported after the
        ' cleanup below.
        fileNo = FileOpenMan(DCUFileName, DCUNAME, TypAcdcu.DCUInformRecLength)

        If fileNo < 0 Then
            fileErr = -1
        Else
            'データレコードセット
            FilePut(fileNo, DCUDATA, DCUREC)

            FileClose(fileNo)

            ' Setting the handle to 0 after the close stops the later check and the error handler
            ' from closing the file a second time.
            fileNo = 0

            rc = WriteHEYA()

            GBL_Appli.GetActiveDocument.ModifiedFlag = True
            ' The document is marked as modified. SenteiFlag becomes 1 only when AllMinFlagCheck
            ' passes for the system, otherwise 0, and WriteKeitouInf then stores the system
            ' record.
            If AllMinFlagCheck(gblAce.GBL_KEITOU) Then
                gblAce.GBL_KEITOU.SenteiFlag = 1 '算定済みを設定する
            Else
                gblAce.GBL_KEITOU.SenteiFlag = 0 '算定してい
            End If

            rc = WriteKeitouInf(gblAce.GBL_KEITOU)
        End If

        If fileNo > 0 Then
            FileClose(fileNo)
        End If

        ' On an open failure the user sees a message and the form stays open and enabled, so
        ' nothing is closed.
        If fileErr < 0 Then
            MsgBox("ファイルを開けませんでした。", MsgBoxStyle.Exclamation)
            Me.Enabled = True
            frmACE.MDIEnabled = True
            Exit Sub
        End If

        ' After a successful save the room selection form closes and the system selection form
        ' ends its child with True, before this form closes.
        frmMSelRoom.Close()
        frmMSelKeito.EndChildForm(True)

        Me.Close()

        Exit Sub

ErrorHandler:
        GBLDebugTrace.TraceBack()

        If fileNo > 0 Then
            FileClose(fileNo)
            fileNo = 0
        End If

        Me.Enabled = True
        frmACE.MDIEnabled = True
    End Sub

    Public Sub FormActivate()
        ' The body runs only while FrmActivateFlag is 0. Setting it to 1 at the end makes later
        ' activations skip it and lets the checkbox handler act.
        If (FrmActivateFlag = 0) Then

            On Error GoTo ErrorHandler

            Const ThisMethodName = "frmMACU:Activate"
            GBLDebugTrace.ZZStart(ThisMethodName)


            Dim rc As Short

            rc = Init_AceMUnt()

            ' The grids are filled, the first tab is chosen and the layout is done before the tab
            ' control is made visible; FormLoad hid it.
            mDispAirCondTabByCalc()

            SwitchDisp_U_C()

            '常に先頭ページ表示
            tabMACU.SelectedIndex = 0

            Resize_Renamed()

            'Spreadをちらつかせる為の苦肉の策
            System.Windows.Forms.Application.DoEvents()

            tabMACU.Visible = True

            ' FormLoad hid panel 0, so it appears only once the layout is complete.
            pnlMACU(0).Visible = True

            frmACE.MDIEnabled = True
            Me.Activate()
            FrmActivateFlag = 1
        End If
        Exit Sub

ErrorHandler:
        GBLDebugTrace.TraceBack()

        Me.Enabled = True
        frmACE.MDIEnabled = True


    End Sub


    Public Sub FormLoad()

        On Error GoTo ErrorHandler

        Const ThisMethodName = "frmMACU:Form_Load"
        GBLDebugTrace.ZZStart(ThisMethodName)

        Dim Ret As String


        Dim g() As System.Drawing.Graphics


        ' The control arrays must be built first, because pnlMACU and picUNIT are indexed
        ' throughout this method.
        mInitCtrlArray()

        ROOMDATA.Initialize()
        ROOMZONE.Initialize()
        DCUDATA.Initialize()

        ' 初期化
        _tabPageManager = New TabPageManager(tabMACU)

        ' A reset flag makes the next FormActivate call do the full initialisation.
        FrmActivateFlag = 0

        frmACE.Enabled_NO_OVERWRITE()

        SenzSDrawFlag = False
        SenzMDrawFlag = False

        tabMACU.Visible = False

        ' The system record is kept here so that Cancel can restore it after any edits.
        PVT_KeitouBk = gblAce.GBL_KEITOU


        Dim i As Short
        ' The Graphics array holds indexes 0 to 11, but only 0 and 5 to 11 get a bitmap and a
        ' Graphics; indexes 1 to 4 stay Nothing and are never used below.
        ReDim g(11)

        i = 0
        PVT_bmp(i) = New Bitmap(picUNIT(i).Width, picUNIT(i).Height)
        g(i) = Graphics.FromImage(PVT_bmp(i))

        For i = 5 To 11
            PVT_bmp(i) = New Bitmap(picUNIT(i).Width, picUNIT(i).Height)
            g(i) = Graphics.FromImage(PVT_bmp(i))
        Next i

        ' Each unit label is drawn into its bitmap; picUNIT(6) gets the text without brackets.
        SmartPrint_.SmartPrint("[m^3@/h]", picUNIT(0), g(0), New System.Drawing.Font("ＭＳ Ｐゴシック", 11), 5)
        SmartPrint_.SmartPrint("[m^3@/h]", picUNIT(5), g(5), New System.Drawing.Font("ＭＳ Ｐゴシック", 11), 5)
        SmartPrint_.SmartPrint("m^3@/h", picUNIT(6), g(6), New System.Drawing.Font("ＭＳ Ｐゴシック", 11), 5)
        picUNIT(6).BringToFront()
        For i = 7 To 11
            SmartPrint_.SmartPrint("[m^3@/h]", picUNIT(i), g(i), New System.Drawing.Font("ＭＳ Ｐゴシック", 11), 5)
            picUNIT(i).BringToFront()
        Next i

        picUNIT(0).BorderStyle = System.Windows.Forms.BorderStyle.None
        For i = 5 To 11
            picUNIT(i).BorderStyle = System.Windows.Forms.BorderStyle.None
        Next i

        ' Each Graphics is disposed once drawing is done, and its picture box is invalidated so
        ' that it repaints.
        g(0).Dispose()
        picUNIT(0).Invalidate()
        For i = 5 To 11
            g(i).Dispose()
            picUNIT(i).Invalidate()
        Next i

        stbHeading.Items(1).Text = gblAce.GBL_KEITOU.Kigou
        stbHeading.Items(3).Text = gblAce.GBL_KEITOU.Meisyou

        Ret = "ダブルコイル空調システムの算定"

        Call EnabledCTL()

        '元図
        PVT_fsk1 = 1 / 3

        '風量費用按分の場合は、１／３
        If gblAce.GBL_Bukken.FuryoFlag = 1 Then
            ' When FuryoFlag is 1 the fixed 0.33 is used; otherwise the value matches PVT_fsk1,
            ' which is 1/3 or about 0.3333.
            PVT_fsk2 = 0.33
        Else
            PVT_fsk2 = PVT_fsk1
        End If

        ' Only panel 0 is enabled; panels 1 to 6 start disabled, and panel 0 stays hidden until
        ' FormActivate.
        pnlMACU(0).Visible = False
        pnlMACU(0).Enabled = True

        For i = 1 To 6
            pnlMACU(i).Enabled = False
        Next i

        'デフォルトのカーソル形状を指定する
        tabMACU.SelectedIndex = 0
        AppUtilForDotNet.setSPDDefaultCursor(spdAirCond_0)
        AppUtilForDotNet.setSPDDefaultCursor(spdAirCond_1)
        AppUtilForDotNet.setSPDDefaultCursor(spdSoufuu)
        AppUtilForDotNet.setSPDDefaultCursor(spdSoufuuKei)
        AppUtilForDotNet.setSPDDefaultCursor(spdTitle)

        '2015/12/01 キー動作追加 -----start-----
        AppUtilForDotNet.setSPDInputMap(spdAirCond_0)
        ' These input-map calls adjust key handling on the grids; spdSoufuu gets the left/right
        ' map only for systems other than 20103 where gblIsPacGaichoKi is false.
        AppUtilForDotNet.setSPDInputMap(spdAirCond_1)
        AppUtilForDotNet.setSPDInputMap(spdSoufuu)
        AppUtilForDotNet.setSPDInputMapLR(spdAirCond_0)
        AppUtilForDotNet.setSPDInputMapLR(spdAirCond_1)
        '2015/12/01 キー動作追加 -----end-----

        '2017/12/12 個別外気系統 Accessの系統種別に応じてタブ表示を切り替える。
        If gblAce.GBL_KEITOU.Syukei <> 20103 And Not typAck.gblIsPacGaichoKi(gblAce.GBL_KEITOU) Then
            '2015/12/01 キー動作追加 -----start-----
            AppUtilForDotNet.setSPDInputMapLR(spdSoufuu)
            '2015/12/01 キー動作追加 -----end-----
        End If

        'タイトルにセルタイプ設定
        Call Ental.BufCopy(EntalBuf)

        Call AppUtilForDotNet.spdInitFor5_0J(Me, Me.Name)

        '2010/09/10 -->
        spdAirCond_0.RetainSelectionBlock = False
        ' Turning off RetainSelectionBlock on the three grids stops the selection block being
        ' kept.
        spdAirCond_1.RetainSelectionBlock = False
        spdSoufuu.RetainSelectionBlock = False
        '2010/09/10 <--

        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()

        Me.Enabled = True
        frmACE.MDIEnabled = True


    End Sub


    Public Sub Resize_Renamed()
        ' Layout is skipped while the form is still initialising.
        If IsInitializing Then Exit Sub

        '2006/07/20 Visibleを常にTrueとしている為、この処理では、新規登録処理時に
        'ページ番号が２以降でも、ページ番号１が表示されたままになる問題がある
        Dim wdt As Integer
        Dim lcl As Integer
        Dim top As Integer
        Dim rightwidth As Integer
        Dim btm As Integer
        Dim hgt As Integer
        Dim pnlLeft As Integer
        Dim pnlTop As Integer
        Dim pnlWidth As Integer
        Dim pnlHeight As Integer
        Dim pnlDisp As Short
        ' pnlDisp is the panel index mapped from the selected tab, and it is used to hide and
        ' reshow that panel around the grid sizing.
        pnlDisp = _tabPageManager.getTabIndex(tabMACU.SelectedIndex)

        '画面のリサイズに比例してリサイズ処理を行うと、フォントサイズをマニュアルで
        '設定した場合に、文字数分のスペースが足りなくなる場合がある為X座標はリサイズ
        '処理を行わない

        '再入チェック
        If x = 99 Then
            ' x = 99 marks a layout already under way, so a nested call returns at once. x is
            ' reset to 0 at the end; if that reset never ran, later calls would be skipped.
            Exit Sub
        End If
        x = 99

        If Me.WindowState <> System.Windows.Forms.FormWindowState.Minimized Then

            ' The form is sized to fill the MDI client area.
            Me.SetBounds(0, 0, frmACE.GetMdiClient().ClientRectangle.Width, frmACE.GetMdiClient().ClientRectangle.Height)

            wdt = Me.ClientRectangle.Width
            ' The width is kept at no less than 587 and the height at no less than 352, both
            ' scaled by DPI, so a small window still gets the full layout.
            If wdt < 587 * DPIUtil.GBL_DPIFactorX Then
                wdt = 587 * DPIUtil.GBL_DPIFactorX
            End If

            '高さ値取得
            hgt = Me.ClientRectangle.Height
            If hgt < 352 * DPIUtil.GBL_DPIFactorY Then
                hgt = CDbl(352) * DPIUtil.GBL_DPIFactorY
            End If

            'スプレッドでサイズを取得するので、パネルの表示を消しておく
            pnlMACU(pnlDisp).Visible = False

            'タブコントロール
            top = tabMACU.Top

            ' The tab control is centred: with wdt 800 and a tab width of 600, lcl is 100. A tab
            ' wider than the window is pinned at 0.
            lcl = (wdt - tabMACU.Width) / 2
            If lcl < 0 Then
                lcl = 0
            End If
            rightwidth = tabMACU.Width
            btm = hgt - top - cmdOK.Height - 8 * DPIUtil.GBL_DPIFactorY

            'センサーゾーン設定の画面は、自動でスクロールし、幅を固定にする為
            pnlLeft = pnlMACU(6).Left
            pnlTop = pnlMACU(6).Top
            pnlWidth = pnlMACU(6).Width
            pnlHeight = btm - pnlTop - 4 * CDbl(DPIUtil.GBL_DPIFactorY)

            ' Panel 6 keeps a fixed width. Its height is capped at width×380/645 plus 24
            ' (DPI-scaled), and the bottom edge is recomputed from that cap. For a width of 645 at
            ' factor 1 the cap is 404, so btm becomes 404 + pnlTop + 4.
            If (pnlHeight > (pnlWidth * 380) / 645 + 24 * DPIUtil.GBL_DPIFactorY) Then
                pnlHeight = (pnlWidth * 380) / 645 + 24 * DPIUtil.GBL_DPIFactorY
                btm = pnlHeight + pnlTop + CDbl(4) * DPIUtil.GBL_DPIFactorY
            End If

            pnlMACU(6).SetBounds(pnlLeft, pnlTop, pnlWidth, pnlHeight)

            '高さ値取得
            pnlTop = Panel1.Top
            ' Panel1 inside panel 6 takes the remaining height below its own top.
            pnlHeight = pnlHeight - pnlTop
            Panel1.SetBounds(0, pnlTop, pnlWidth, pnlHeight)

            tabMACU.SetBounds(lcl, top, rightwidth, btm)

            ' Panel 3 fills the tab less 38 (DPI-scaled), and the caption is anchored to that
            ' panel's bottom.
            hgt = btm - (34 + 4) * CDbl(DPIUtil.GBL_DPIFactorY)
            pnlMACU(3).Height = hgt

            cptFuuRyouHi.Top = hgt - cptFuuRyouHi.Height

            '風量計算表追加
            RemoveVentTable()

            pnlMACU(pnlDisp).Visible = True

            'キャンセルボタン
            top = top + btm
            ' BoundsSpecified.Location moves the buttons without resizing them. Cancel aligns to
            ' the tab's right edge 4 below the tab, OK sits 8 to its left, and the message label
            ' lines up at the tab's left edge plus 8.
            cmdCANCEL.SetBounds(lcl + tabMACU.Width - cmdCANCEL.Width, (top + 4 * CDbl(DPIUtil.GBL_DPIFactorY)), 0, 0, System.Windows.Forms.BoundsSpecified.Location)

            'Okボタン
            cmdOK.SetBounds(cmdCANCEL.Left - (8 * CDbl(DPIUtil.GBL_DPIFactorX)) - cmdOK.Width, (top + 4 * CDbl(DPIUtil.GBL_DPIFactorY)), 0, 0, System.Windows.Forms.BoundsSpecified.Location)

            lblErrMessage.SetBounds((lcl + 8 * CDbl(DPIUtil.GBL_DPIFactorX)), (top + 4 * CDbl(DPIUtil.GBL_DPIFactorY)), 0, 0, System.Windows.Forms.BoundsSpecified.Location)

            '空気線図の場合は再表示
            If pnlDisp = 6 Then
                ' The chart panel draws directly, so it is redrawn whenever it is the one shown.
                Draw空気線図(Me)
            End If


        End If

        x = 0
    End Sub

    Private Sub frmMACU_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        Const ThisMethodName = "frmMACU:Form_Unload"
        GBLDebugTrace.ZZStart(ThisMethodName)

        ' Dir returns an empty string when no file matches, so Kill runs only when temporary
        ' senz*.bmp files exist.
        If Dir(gblAce.GBL_TMPD & "senz*" & ".bmp") <> "" Then
            Kill(gblAce.GBL_TMPD & "senz*" & ".bmp")
        End If
        ' The chart form is closed and the reference is cleared, so that it is created again next
        ' time.
        frmMSenzu.Close()
        frmMSenzu = Nothing

        frmACE.Enabled_NO_OVERWRITE()

    End Sub


    'デフォルトのカーソル形状に変更
    Private Sub spdAirCond_EditModeOff(ByVal sender As Object, ByVal eventArgs As System.EventArgs) Handles spdAirCond_0.EditModeOff, spdAirCond_1.EditModeOff
        Dim spd As FarPoint.Win.Spread.FpSpread
        ' The grid's own Enter-key handling runs first. The IME is then switched off for every
        ' column except column 0, which is left unchanged.
        spdSub.spd_CRPress(sender)
        spd = CType(sender, FarPoint.Win.Spread.FpSpread)
        If spd.ActiveSheet.ActiveColumnIndex <> 0 Then
            spd.ImeMode = Windows.Forms.ImeMode.Off
        End If
    End Sub

    'イメージモードオン（英数入力用）
    Private Sub spdAirCond_EditModeOn(ByVal sender As Object, ByVal e As System.EventArgs) Handles spdAirCond_0.EditModeOn, spdAirCond_1.EditModeOn
        Dim spd As FarPoint.Win.Spread.FpSpread = CType(sender, FarPoint.Win.Spread.FpSpread)
        If spd.ActiveSheet.ActiveColumnIndex <> 0 Then
            ' The same column rule is applied to the editing control as editing starts.
            spd.EditingControl.ImeMode = Windows.Forms.ImeMode.Off
        End If
    End Sub

    ' 20101222 イメージモード
    Private Sub spdAirCond_0_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles spdAirCond_0.GotFocus, spdAirCond_1.GotFocus
        Dim spd As FarPoint.Win.Spread.FpSpread = CType(sender, FarPoint.Win.Spread.FpSpread)
        If spd.ActiveSheet.ActiveColumnIndex <> 0 Then
            ' The same column rule is applied when a grid gets focus.
            spd.ImeMode = Windows.Forms.ImeMode.Off
        End If
    End Sub

    '2010/9/9 追加 -----
    Private Sub spdAirCond_LeaveCell(ByVal EventSender As System.Object, ByVal EventArgs As FarPoint.Win.Spread.LeaveCellEventArgs) Handles spdAirCond_0.LeaveCell, spdAirCond_1.LeaveCell
        Dim spd As FarPoint.Win.Spread.FpSpread
        ' Cell-leave handling is shared with spdSub, and the IME rule checks the column being
        ' moved to, not the one being left.
        spdSub.spd_LeaveCell(EventSender, EventArgs.Column, EventArgs.Row, EventArgs.NewColumn, EventArgs.NewRow)
        spd = CType(EventSender, FarPoint.Win.Spread.FpSpread)
        If EventArgs.NewColumn <> 0 Then
            spd.ImeMode = Windows.Forms.ImeMode.Off
        End If
    End Sub
    '-------------------

End Class
