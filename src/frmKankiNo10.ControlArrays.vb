' Puts the form's individually named controls into indexed collections so other code can reach
' them by number, then attaches the shared event handlers to them. The button, the picture boxes
' and the two kinds of text boxes share handlers per event, so one method serves each group. The
' labels and frames are only indexed here. Each handler is detached before it is attached, so a
' repeated call still leaves exactly one subscription per event.
Partial Class frmKankiNo10
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナーで必要です。"
    ''' <summary>
    ''' The collections must already exist when this runs, or the first assignment throws.
    ''' </summary>
    Private Sub mInitCtrlArray()
        GBLDebugTrace.ZZEnt("mInitCtrlArray")

        '----------------------------------------------------------------------------
		'機能      ：コントロール配列の初期化
		'
		'戻り値    ：
		'
		'機能説明  ：コントロールをコントロール配列に格納する
		'
		'備考      ：
		'----------------------------------------------------------------------------

        Me.cmdREF(0) = _cmdREF_0
        ' The labels and frames get an index but no event handlers here.
        Me.lblV(0) = _lblV_0
        Me.lblV(1) = _lblV_1
        ' Eight picture boxes, indexes 0 to 7, all share the single Paint handler attached below.
        Me.picUNIT(0) = _picUNIT_0
        Me.picUNIT(1) = _picUNIT_1
        Me.picUNIT(2) = _picUNIT_2
        Me.picUNIT(3) = _picUNIT_3
        Me.picUNIT(4) = _picUNIT_4
        Me.picUNIT(5) = _picUNIT_5
        Me.picUNIT(6) = _picUNIT_6
        Me.picUNIT(7) = _picUNIT_7
        Me.txtV(0) = _txtV_0
        Me.txtV(1) = _txtV_1
        Me.txtt(0) = _txtt_0
        Me.txtt(1) = _txtt_1
        Me.fraV(0) = _fraV_0
        Me.fraV(1) = _fraV_1

        ' RemoveHandler on a handler that is not attached does nothing, so this block is harmless
        ' on a first call and prevents double firing on later ones.
        RemoveHandler _cmdREF_0.Click, AddressOf Me.cmdREF_Click
        RemoveHandler _picUNIT_0.Paint, AddressOf Me.picUNIT_Paint
        RemoveHandler _picUNIT_1.Paint, AddressOf Me.picUNIT_Paint
        RemoveHandler _picUNIT_2.Paint, AddressOf Me.picUNIT_Paint
        RemoveHandler _picUNIT_3.Paint, AddressOf Me.picUNIT_Paint
        RemoveHandler _picUNIT_4.Paint, AddressOf Me.picUNIT_Paint
        RemoveHandler _picUNIT_5.Paint, AddressOf Me.picUNIT_Paint
        RemoveHandler _picUNIT_6.Paint, AddressOf Me.picUNIT_Paint
        RemoveHandler _picUNIT_7.Paint, AddressOf Me.picUNIT_Paint
        RemoveHandler _txtV_0.KeyDown, AddressOf Me.txtV_KeyDown
        RemoveHandler _txtV_0.Leave, AddressOf Me.txtV_Leave
        RemoveHandler _txtV_1.KeyDown, AddressOf Me.txtV_KeyDown
        RemoveHandler _txtV_1.Leave, AddressOf Me.txtV_Leave
        RemoveHandler _txtt_0.KeyDown, AddressOf Me.txtt_KeyDown
        RemoveHandler _txtt_0.Leave, AddressOf Me.txtt_Leave
        RemoveHandler _txtt_1.KeyDown, AddressOf Me.txtt_KeyDown
        RemoveHandler _txtt_1.Leave, AddressOf Me.txtt_Leave

        AddHandler _cmdREF_0.Click, AddressOf Me.cmdREF_Click
        AddHandler _picUNIT_0.Paint, AddressOf Me.picUNIT_Paint
        AddHandler _picUNIT_1.Paint, AddressOf Me.picUNIT_Paint
        AddHandler _picUNIT_2.Paint, AddressOf Me.picUNIT_Paint
        AddHandler _picUNIT_3.Paint, AddressOf Me.picUNIT_Paint
        AddHandler _picUNIT_4.Paint, AddressOf Me.picUNIT_Paint
        AddHandler _picUNIT_5.Paint, AddressOf Me.picUNIT_Paint
        AddHandler _picUNIT_6.Paint, AddressOf Me.picUNIT_Paint
        AddHandler _picUNIT_7.Paint, AddressOf Me.picUNIT_Paint
        ' Both indexes of each text box group get the same KeyDown and Leave pair.
        AddHandler _txtV_0.KeyDown, AddressOf Me.txtV_KeyDown
        AddHandler _txtV_0.Leave, AddressOf Me.txtV_Leave
        AddHandler _txtV_1.KeyDown, AddressOf Me.txtV_KeyDown
        AddHandler _txtV_1.Leave, AddressOf Me.txtV_Leave
        AddHandler _txtt_0.KeyDown, AddressOf Me.txtt_KeyDown
        AddHandler _txtt_0.Leave, AddressOf Me.txtt_Leave
        AddHandler _txtt_1.KeyDown, AddressOf Me.txtt_KeyDown
        AddHandler _txtt_1.Leave, AddressOf Me.txtt_Leave

        ' If any assignment above throws, this exit trace is skipped and the entry trace is left
        ' unpaired.
        GBLDebugTrace.ZZExit("mInitCtrlArray")

	End Sub
#End Region 
End Class
