' Shows a picker for the CO2 amount one person produces, and writes the chosen figure into
' frmKankiNo3. Double-clicking a cell, pressing OK, or pressing Enter passes the active column to
' SetNum and then closes the form. FormLoad resizes the form for DPI, fills PVT_CO2, and renders a
' "CO_2" caption bitmap for each picture box. picUNIT_Paint draws those bitmaps, and the closed
' handler disposes them. The first Activated event moves the sheet to row 0.
Option Strict Off
Option Explicit On

Friend Class frmKRCO2Hassei
	Inherits System.Windows.Forms.Form
    '================================================================================
    '   機能:   1人当たりのCO2発生量
    '================================================================================

    Private FrmActivateFlag As Short
    ''' <summary>
    ''' Slots 0 and 1 match PVT_CO2; mDrawCO2 creates each bitmap and the closed handler releases
    ''' it.
    ''' </summary>
    Private PVT_bmp(1) As System.Drawing.Bitmap
    Private PVT_CO2(1) As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Keeps FormActivated to a single run until gblsExecActivated resets it.
    ''' </summary>
    Private PVT_IsExecActivated As Boolean 'DotNET向け
    ''' <summary>
    ''' Applies the DPI resize only once, even if FormLoad runs again on the same instance.
    ''' </summary>
    Private PVTDPIResize As Boolean = False

    ''' <summary>
    ''' Column 0 gives 0.023, and any other column, such as 1 or 2, gives 0.0184.
    ''' </summary>
    Private Sub SetNum(ByRef Col As Integer)
        Dim NewVal As Single
        GBLDebugTrace.ZZEnt("frmKRCO2Hassei:SetNum")

        If Col = 0 Then
            NewVal = 0.023
        Else
            NewVal = 0.0184
        End If

        frmKankiNo3._txtCO2_0.Text = CStr(NewVal)
        ' Setting Text does not raise Leave, so the handler is called directly to make frmKankiNo3
        ' process the new value.
        frmKankiNo3.txtCO2_Leave(frmKankiNo3._txtCO2_0, New System.EventArgs())
        GBLDebugTrace.ZZExit("frmKRCO2Hassei:SetNum")
    End Sub

    Public Sub FormActivated()
        On Error GoTo LocalErr

        GBLDebugTrace.ZZStart("frmKRCO2Hassei:Form_Activate")

        ' FormLoad resets this flag to 0, so the row-0 selection happens once after each load.
        If FrmActivateFlag = 0 Then

            FrmActivateFlag = 1

            ' Keeps the current column and moves to the first row.
            vaSpread1_Sheet1.SetActiveCell(0, vaSpread1_Sheet1.ActiveColumnIndex)
            vaSpread1.Focus()

        End If

        Exit Sub
LocalErr:
        GBLDebugTrace.TraceBack()
    End Sub

    Public Sub FormLoad()
        On Error GoTo LocalErr

        GBLDebugTrace.ZZStart("frmKRCO2Hassei:Form_Load")

        If Not PVTDPIResize Then
            DPIUtil.AllResizeByDPI(Me, True)
            PVTDPIResize = True
        End If

        FrmActivateFlag = 0

        ' These must be assigned before mDrawCO2, which takes each bitmap's size from the picture
        ' box.
        PVT_CO2(0) = _picCO2_0
        PVT_CO2(1) = _picCO2_1

        mDrawCO2(0)
        mDrawCO2(1)

        Call setSPDDefaultCursor(vaSpread1)
        Call spdInitFor5_0J(Me, Me.Name)
        Call setSPDInputMap(vaSpread1)

        ' Labels the sheet's corner cell through a custom cell type.
        Dim cc As New AppUtilForDotNet.cornerCell
        cc.Value = "作業内容"
        vaSpread1_Sheet1.SheetCornerStyle.CellType = cc

        Exit Sub
LocalErr:
        GBLDebugTrace.TraceBack()
    End Sub

    Private Sub mDrawCO2(ByVal i As Short)
        GBLDebugTrace.ZZEnt("frmKRCO2Hassei:mDrawCO2")


        Dim g(0) As System.Drawing.Graphics
        ' The bitmap matches the box size, so picUNIT_Paint can copy it at 0,0 without scaling.
        PVT_bmp(i) = New System.Drawing.Bitmap(PVT_CO2(i).Width, PVT_CO2(i).Height)
        g(0) = System.Drawing.Graphics.FromImage(PVT_bmp(i))

        Using fnt As New System.Drawing.Font("ＭＳ Ｐ明朝", 11)
            SmartPrint_.SmartPrint("CO_2", PVT_CO2(i), g(0), fnt, 5)
        End Using

        PVT_CO2(i).BorderStyle = System.Windows.Forms.BorderStyle.None
        PVT_CO2(i).BringToFront()
        g(0).Dispose()
        ' Invalidate raises picUNIT_Paint, which displays the new bitmap.
        PVT_CO2(i).Invalidate()

        GBLDebugTrace.ZZExit("frmKRCO2Hassei:mDrawCO2")
    End Sub

    Private Sub vaSpread1_CellDoubleClick(ByVal sender As Object, _
                ByVal eventArgs As FarPoint.Win.Spread.CellClickEventArgs) Handles vaSpread1.CellDoubleClick

        On Error GoTo LocalErr

        GBLDebugTrace.ZZStart("frmKRCO2Hassei:vaSpread1_DblClick")

        With eventArgs
            ' Header clicks are ignored, and only data cells commit a value.
            If Not .ColumnHeader Then
                If .RowHeader Then Exit Sub

                SetNum(.Column)

                vaSpread1.Focus()
                Me.Close()
            End If

        End With
        Exit Sub
LocalErr:
        GBLDebugTrace.TraceBack()
    End Sub

    Public Sub frmKRCO2Hassei_FormClosedEvent()
        On Error GoTo LocalErr

        GBLDebugTrace.ZZStart("frmKRCO2Hassei:frmKRCO2Hassei_FormClosedEvent")

        Dim loopI As Short
        ' Both slots are cleared; if a bitmap was never created, Dispose fails and control jumps
        ' to LocalErr.
        For loopI = 0 To 1
            PVT_CO2(loopI) = Nothing

            PVT_bmp(loopI).Dispose()
            PVT_bmp(loopI) = Nothing
        Next loopI

        Exit Sub
LocalErr:
        GBLDebugTrace.TraceBack()
    End Sub

    Private Sub cmdCLOSE_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCLOSE.Click
        On Error GoTo LocalErr

        GBLDebugTrace.ZZStart("frmKRCO2Hassei:cmdCLOSE_Click")


        vaSpread1.Focus()
        Me.Close()

        Exit Sub
LocalErr:
        GBLDebugTrace.TraceBack()
    End Sub

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        ' A negative index means no active cell, so nothing is written and the form stays open.
        If (vaSpread1_Sheet1.ActiveRowIndex >= 0) Then
            On Error GoTo LocalErr

            GBLDebugTrace.ZZStart("frmKRCO2Hassei:cmdOK_Click")

            If (vaSpread1_Sheet1.ActiveColumnIndex >= 0) Then
                With vaSpread1_Sheet1
                    SetNum(CInt(.ActiveColumnIndex))
                End With
                vaSpread1.Focus()
                Me.Close()
            End If
        End If

        Exit Sub
LocalErr:
        GBLDebugTrace.TraceBack()
    End Sub

    Private Sub vaSpread1_KeyDown(ByVal sender As Object, _
                ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles vaSpread1.KeyDown
        ' Only Enter commits, and other keys leave the sheet's normal handling unchanged.
        If eventArgs.KeyCode = System.Windows.Forms.Keys.Return Then
            If (vaSpread1_Sheet1.ActiveRowIndex >= 0) Then
                On Error GoTo LocalErr

                GBLDebugTrace.ZZStart("frmKRCO2Hassei:vaSpread1_KeyDown")

                If (vaSpread1_Sheet1.ActiveColumnIndex >= 0) Then
                    With vaSpread1_Sheet1
                        SetNum(CInt(.ActiveColumnIndex))
                    End With
                    vaSpread1.Focus()
                    Me.Close()
                End If
            End If
            Exit Sub
LocalErr:
            GBLDebugTrace.TraceBack()
        End If
    End Sub

    Private Sub picUNIT_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles _picCO2_0.Paint, _
                _picCO2_1.Paint

        Dim ind As Short
        ' The index comes from the last character of the control name, so "_picCO2_1" gives 1.
        ind = CShort(Val(Microsoft.VisualBasic.Right(sender.Name, 1)))

        ' Skips drawing before mDrawCO2 has run or after the closed handler has cleared the slot.
        If PVT_bmp(ind) IsNot Nothing Then
            e.Graphics.DrawImage(PVT_bmp(ind), 0, 0, PVT_bmp(ind).Width, PVT_bmp(ind).Height)
        End If
    End Sub

    '起動後初回のFormActivateイベントであるか否かのフラグを取得/設定するプロパティ
    'DotNET向け
    Property gblsExecActivated() As Boolean
        Get
            gblsExecActivated = PVT_IsExecActivated
        End Get
        Set(ByVal Value As Boolean)
            PVT_IsExecActivated = Value
        End Set
    End Property

    Private Sub frmKRCO2Hassei_Activated(ByVal EventSender As Object, ByVal EventArgs As System.EventArgs) Handles MyBase.Activated
        ' The flag is set before the call, so later activations of this instance do not run
        ' FormActivated again.
        If Not PVT_IsExecActivated Then
            PVT_IsExecActivated = True
            FormActivated()
        End If
    End Sub
End Class
