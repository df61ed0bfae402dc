' Shows a dialog for picking a fuel kind from radio buttons and hands the choice back to the
' caller. The caller passes the current kind through SetArg, which checks the button whose Tag
' matches it, and reads the kind and whether OK was pressed through GetArg after the form closes.
' FormLoad fills the control arrays and wires their handlers through mInitCtrlArray, then draws
' unit labels into cached bitmaps that the Paint handler copies onto the picture boxes. On its
' first activation the form highlights the active row of frmKankiNo6's sheet and focuses the
' selected button.
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Friend Class frmKSelNenryou
	Inherits System.Windows.Forms.Form

    Public Picture1(1) As System.Windows.Forms.Panel '0:気体、1:液体、燃料の物性選択フレームを追加
    ''' <summary>
    ''' Slots 1–7 and 14–16 are filled by mInitCtrlArray, and each slot's index matches its
    ''' control's name suffix; the other slots stay Nothing.
    ''' </summary>
    Public optNenryou(16) As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Five unit-label boxes, indexes 0–4, each with a matching bitmap in PVT_bmp.
    ''' </summary>
    Public picUNIT(4) As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' Stays 0 until FormActivated has run once, then 1.
    ''' </summary>
    Private FrmActivateFlag As Short
    ''' <summary>
    ''' True only when the dialog is closed with OK; FormLoad and Cancel set it to False.
    ''' </summary>
    Private PVT_LastCond As Boolean
    ''' <summary>
    ''' Selected fuel kind, compared against and taken from the radio buttons' Tag values.
    ''' </summary>
    Private PVT_kind As Short

    Private PVT_bmp(4) As System.Drawing.Bitmap
    'UPGRADE_INFO (#7003)
    Private PVT_IsExecActivated As Boolean

    ''' <summary>
    ''' Until mInitCtrlArray has filled optNenryou, the loop finds no controls, so only PVT_kind is
    ''' stored and no button gets checked.
    ''' </summary>
    Public Sub SetArg(ByRef akind As Short)
        PVT_kind = akind
        Dim W_Nen
        For	Each W_Nen in optNenryou										'ラジオボタンすべてについて
			If Not  W_Nen is Nothing     Then											'コントロールあるとき
                ' The first button whose Tag equals the kind is checked; if none matches, no
                ' button changes but PVT_kind keeps the given value.
                If CShort(W_Nen.Tag) = PVT_kind Then										'配列番号が燃料カテゴリーと同じとき
                    W_Nen.Checked = True											'そのラジオボタンをチェック
                    Exit For
                End If
            End If
		Next W_Nen
    End Sub

    ''' <summary>
    ''' aLastCond is True only if the dialog was closed with OK.
    ''' </summary>
    Public Sub GetArg(ByRef akind As Short, ByRef aLastCond As Boolean)
        akind = PVT_kind
        aLastCond = PVT_LastCond
    End Sub

    Private Sub cmdCANCEL_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCANCEL.Click

        PVT_LastCond = False
        Me.Close()


    End Sub

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click

        PVT_LastCond = True
        Me.Close()


    End Sub

    Public Sub FormActivated()
        If FrmActivateFlag = 0 Then
            ' Adds a selection on the other form's sheet covering one row, the active one, from
            ' column 0 across every column.
            frmKankiNo6.spdTable_Sheet1.AddSelection(frmKankiNo6.spdTable_Sheet1.ActiveRowIndex, 0, 1, frmKankiNo6.spdTable_Sheet1.ColumnCount)
            ' PVT_kind is used as an array index here, so it must be one of the slots holding a
            ' control (1–7 or 14–16).
            optNenryou(PVT_kind).Focus()

            FrmActivateFlag = 1
        End If
    End Sub

    Public Sub FormLoad()
        Dim LP_brush(4) As System.Drawing.Graphics
        Dim i As Short
        PVT_LastCond = False

        FrmActivateFlag = 0

        ' Must run before the loops below, which read the picUNIT array it fills.
        mInitCtrlArray()
        'プレビュー
        'UPGRADE_WARNING (#2065)
        'プレビュー
        For i = 0 To 3
            ' Each bitmap matches its box's size so the Paint handler can copy it at 0,0 without
            ' scaling.
            PVT_bmp(i) = New System.Drawing.Bitmap(picUNIT(i).Width, picUNIT(i).Height)
            LP_brush(i) = System.Drawing.Graphics.FromImage(PVT_bmp(i))

            If i <> 3 Then SmartPrint_.SmartPrint("m^3@/(kW・h)", picUNIT(i), LP_brush(i), New System.Drawing.Font("ＭＳ Ｐ明朝", 10), 5)
            ' Box 3 gets the same unit text as boxes 0–2 but at font size 11 instead of 10.
            If i = 3 Then SmartPrint_.SmartPrint("m^3@/(kW・h)", picUNIT(i), LP_brush(i), New System.Drawing.Font("ＭＳ Ｐ明朝", 11), 5)

        Next i
        PVT_bmp(4) = New System.Drawing.Bitmap(picUNIT(4).Width, picUNIT(4).Height)
        LP_brush(4) = System.Drawing.Graphics.FromImage(PVT_bmp(4))

        ' Box 4 gets a different unit text at font size 9.
        SmartPrint_.SmartPrint("kcal/m^3", picUNIT(4), LP_brush(4), New System.Drawing.Font("ＭＳ Ｐ明朝", 9), 4)

        For i = 0 To 4
            picUNIT(i).BorderStyle = System.Windows.Forms.BorderStyle.None
            ' Only the drawing surfaces are disposed; the bitmaps stay in PVT_bmp for later
            ' repaints.
            LP_brush(i).Dispose()
            ' Forces a repaint so picUNIT_Paint shows the freshly drawn bitmap.
            picUNIT(i).Invalidate()

        Next i
        Me._Picture1_0.Enabled = True
        Me._Picture1_1.Enabled = True
        Me.Picture2.Enabled = True
        'UPGRADE_WARNING (#2065)
        Me.Picture3.Enabled = True
        'UPGRADE_WARNING (#2065)
        Me.Picture4.Enabled = True
        'UPGRADE_WARNING (#2065)
        Me.Picture5.Enabled = True

    End Sub

    Private Sub optNenryou_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        ' Ignores the event raised for the button being unchecked, so a switch updates PVT_kind
        ' once.
        If eventSender.Checked Then
            Dim index As Short = AppUtilForDotNet.GetCtrlIndex(eventSender)
            ' The kind comes from the button's Tag, not its array index, converted implicitly to
            ' Short.
            If optNenryou(index).Checked = True Then PVT_kind = optNenryou(index).Tag
        End If

    End Sub

    'UPGRADE_ISSUE (#2064)
    Private Sub picUNIT_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim index As Short = AppUtilForDotNet.GetCtrlIndex(sender)
        ' Skips drawing when the bitmap has not been built yet, such as a paint before FormLoad.
        If PVT_bmp(index) Is Nothing = True Then Exit Sub
        e.Graphics.DrawImage(PVT_bmp(index), 0, 0, PVT_bmp(index).Width, PVT_bmp(index).Height)
    End Sub
    'UPGRADE_NOTE: EventSender は、コードを実行している別のスレッドからアクセスできるように設定されなければなりません
    'UPGRADE_NOTE: EventArgs は、コードを実行している別のスレッドからアクセスできるように設定されなければなりません
    Private Sub frmKSelNenryou_Activated(ByVal EventSender As System.Object, ByVal EventArgs As System.EventArgs) Handles MyBase.Activated
        'UPGRADE_WARNING (#2065)
        If PVT_IsExecActivated = True Then Exit Sub
        ' Set before FormActivated is called, so later activations return early.
        PVT_IsExecActivated = True

        '初回処理のみ実行
        'UPGRADE_WARNING (#2065)
        FormActivated()
    End Sub
    'UPGRADE_NOTE: データを読み込む Get が upgrade されました。 ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"'
    Public Property gblsExecActivated() As Boolean
        Get
            ' Lets other code read or clear the once-only activation guard.
            Return PVT_IsExecActivated
        End Get

        Set(ByVal Value As Boolean)
            PVT_IsExecActivated = Value
        End Set
    End Property
    'UPGRADE_WARNING (#3905) 
    Private Sub mInitCtrlArray()

        '-- 関数名、ローカル変数宣言はみやすさのため省略

        gbLDebugTrace.ZZEnt("mInitCtrlArray")

        '-- コントロール配列初期設定
        'コントロール型配列[UBound(CtrlArray)]
        Picture1(0) = _Picture1_0
        Picture1(1) = _Picture1_1
        'コントロールラジオボタン配列[UBound(CtrlArray)]
        optNenryou(1) = _optNenryou_1
        optNenryou(2) = _optNenryou_2
        optNenryou(3) = _optNenryou_3
        optNenryou(4) = _optNenryou_4
        optNenryou(5) = _optNenryou_5
        optNenryou(6) = _optNenryou_6
        optNenryou(7) = _optNenryou_7
        optNenryou(14) = _optNenryou_14
        optNenryou(15) = _optNenryou_15
        optNenryou(16) = _optNenryou_16
        'コントロールピクチャーボックス配列[UBound(CtrlArray)]
        picUNIT(0) = _picUNIT_0
        picUNIT(1) = _picUNIT_1
        picUNIT(2) = _picUNIT_2
        picUNIT(3) = _picUNIT_3
        picUNIT(4) = _picUNIT_4

        '-- クラス自動定義型、委任宣言などのイベントハンドラを
        '-- Addhandler で動的追加するのコード    
        RemoveHandler _optNenryou_1.CheckedChanged, AddressOf optNenryou_CheckedChanged
        ' Removing each handler before adding it keeps every handler attached once, even if this
        ' method runs more than once.
        RemoveHandler _optNenryou_2.CheckedChanged, AddressOf optNenryou_CheckedChanged
        RemoveHandler _optNenryou_3.CheckedChanged, AddressOf optNenryou_CheckedChanged
        RemoveHandler _optNenryou_4.CheckedChanged, AddressOf optNenryou_CheckedChanged
        RemoveHandler _optNenryou_5.CheckedChanged, AddressOf optNenryou_CheckedChanged
        RemoveHandler _optNenryou_6.CheckedChanged, AddressOf optNenryou_CheckedChanged
        RemoveHandler _optNenryou_7.CheckedChanged, AddressOf optNenryou_CheckedChanged
        RemoveHandler _optNenryou_14.CheckedChanged, AddressOf optNenryou_CheckedChanged
        RemoveHandler _optNenryou_15.CheckedChanged, AddressOf optNenryou_CheckedChanged
        RemoveHandler _optNenryou_16.CheckedChanged, AddressOf optNenryou_CheckedChanged
        RemoveHandler _picUNIT_0.Paint, AddressOf picUNIT_Paint
        RemoveHandler _picUNIT_1.Paint, AddressOf picUNIT_Paint
        RemoveHandler _picUNIT_2.Paint, AddressOf picUNIT_Paint
        RemoveHandler _picUNIT_3.Paint, AddressOf picUNIT_Paint
        RemoveHandler _picUNIT_4.Paint, AddressOf picUNIT_Paint
        'ラジオボタン配列のクリックイベントの追加
        AddHandler _optNenryou_1.CheckedChanged, AddressOf optNenryou_CheckedChanged
        AddHandler _optNenryou_2.CheckedChanged, AddressOf optNenryou_CheckedChanged
        AddHandler _optNenryou_3.CheckedChanged, AddressOf optNenryou_CheckedChanged
        AddHandler _optNenryou_4.CheckedChanged, AddressOf optNenryou_CheckedChanged
        AddHandler _optNenryou_5.CheckedChanged, AddressOf optNenryou_CheckedChanged
        AddHandler _optNenryou_6.CheckedChanged, AddressOf optNenryou_CheckedChanged
        AddHandler _optNenryou_7.CheckedChanged, AddressOf optNenryou_CheckedChanged
        AddHandler _optNenryou_14.CheckedChanged, AddressOf optNenryou_CheckedChanged
        AddHandler _optNenryou_15.CheckedChanged, AddressOf optNenryou_CheckedChanged
        AddHandler _optNenryou_16.CheckedChanged, AddressOf optNenryou_CheckedChanged
        'コントロールイベントの追加
        AddHandler _picUNIT_0.Paint, AddressOf picUNIT_Paint
        AddHandler _picUNIT_1.Paint, AddressOf picUNIT_Paint
        AddHandler _picUNIT_2.Paint, AddressOf picUNIT_Paint
        AddHandler _picUNIT_3.Paint, AddressOf picUNIT_Paint
        AddHandler _picUNIT_4.Paint, AddressOf picUNIT_Paint

        ' Pairs with the ZZEnt trace call at the start of this method.
        gbLDebugTrace.ZZExit("mInitCtrlArray")

    End Sub
End Class
