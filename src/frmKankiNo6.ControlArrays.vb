' Gathers separately declared labels, picture boxes, text boxes and frames into indexed arrays, so
' code can reach them by number. It then attaches one shared handler per event to each group. The
' arrays lblV, picUNIT, txtV and fraV are filled here, so they hold these controls only after this
' routine has run.
Option Strict Off
Option Explicit On

Partial Friend Class frmKankiNo6
    Inherits System.Windows.Forms.Form

    Private Sub mInitCtrlArray()
        GBLDebugTrace.ZZEnt("mInitCtrlArray")
        '-- lblV(0) をコードで設定

        lblV(0) = _lblV_0
        lblV(1) = _lblV_1

        ' Slots 0 to 6 receive the seven picture boxes in order, so index n maps to _picUNIT_n.
        picUNIT(0) = _picUNIT_0
        picUNIT(1) = _picUNIT_1
        picUNIT(2) = _picUNIT_2
        picUNIT(3) = _picUNIT_3
        picUNIT(4) = _picUNIT_4
        picUNIT(5) = _picUNIT_5
        picUNIT(6) = _picUNIT_6
        '-- txtV(0) をコードで設定
        txtV(0) = _txtV_0
        txtV(1) = _txtV_1

        fraV(0) = _fraV_0
        fraV(1) = _fraV_1
        ' Detaching first makes a repeated call harmless: removing a handler that is not attached
        ' does nothing, and the handler stays attached once rather than firing twice.
        RemoveHandler _picUNIT_0.Paint, AddressOf picUNIT_Paint
        RemoveHandler _picUNIT_1.Paint, AddressOf picUNIT_Paint
        RemoveHandler _picUNIT_2.Paint, AddressOf picUNIT_Paint
        RemoveHandler _picUNIT_3.Paint, AddressOf picUNIT_Paint
        RemoveHandler _picUNIT_4.Paint, AddressOf picUNIT_Paint
        RemoveHandler _picUNIT_5.Paint, AddressOf picUNIT_Paint
        RemoveHandler _picUNIT_6.Paint, AddressOf picUNIT_Paint
        RemoveHandler _txtV_0.KeyDown, AddressOf txtV_KeyDown
        RemoveHandler _txtV_0.Leave, AddressOf txtV_Leave
        RemoveHandler _txtV_1.KeyDown, AddressOf txtV_KeyDown
        RemoveHandler _txtV_1.Leave, AddressOf txtV_Leave

        ' All seven picture boxes share picUNIT_Paint, and both text boxes share the same KeyDown
        ' and Leave handlers.
        AddHandler _picUNIT_0.Paint, AddressOf picUNIT_Paint
        AddHandler _picUNIT_1.Paint, AddressOf picUNIT_Paint
        AddHandler _picUNIT_2.Paint, AddressOf picUNIT_Paint
        AddHandler _picUNIT_3.Paint, AddressOf picUNIT_Paint
        AddHandler _picUNIT_4.Paint, AddressOf picUNIT_Paint
        AddHandler _picUNIT_5.Paint, AddressOf picUNIT_Paint
        AddHandler _picUNIT_6.Paint, AddressOf picUNIT_Paint
        AddHandler _txtV_0.KeyDown, AddressOf txtV_KeyDown
        AddHandler _txtV_0.Leave, AddressOf txtV_Leave
        AddHandler _txtV_1.KeyDown, AddressOf txtV_KeyDown
        AddHandler _txtV_1.Leave, AddressOf txtV_Leave
        ' Pairs with the ZZEnt call at entry.
        GBLDebugTrace.ZZExit("mInitCtrlArray")
    End Sub
#Region "Windows フォーム デザイナで生成されたコード "

#End Region
End Class
