Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Friend Class frmK
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the nonzero value taken from column 5 of the chosen row, which SelectGetline hands
    ''' back to the caller. Activate_Renamed resets it to 0, and a close by Cancel leaves it as it
    ''' is, so 0 means no row was chosen.
    ''' </summary>
    Private PVTEndFlag As Short
    ''' <summary>
    ''' Makes the DPI scaling in FormLoad run only once, even though FormLoad can be called again on
    ''' the same instance.
    ''' </summary>
    Private PVTDPIResize As Boolean = False

    Private Sub cmdCANCEL_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCANCEL.Click
        On Error GoTo ErrorHandler

        GBLDebugTrace.ZZStart("frmK:cmdCANCEL_Click")

        ' Focus goes back to the grid before the form closes, as in the other exit paths.
        vaSpread1.Focus()
        Me.Close()
        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()
    End Sub

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        On Error GoTo ErrorHandler

        Dim Rn As Short
        Dim ItemText As String
        GBLDebugTrace.ZZStart("frmK:cmdOK_Click")

        With vaSpread1_Sheet1
            Rn = .ActiveRowIndex
            ' Column 5 holds the value to return. A blank or zero cell leaves the form open, and
            ' text that is not a number makes CDbl raise, which goes to the trace handler.
            ItemText = .Cells(Rn, 5).Text
            If ItemText <> "" Then
                If CDbl(ItemText) <> 0 Then
                    PVTEndFlag = CShort(ItemText)
                    vaSpread1.Focus()
                    Me.Close()
                Else
                End If
            End If
        End With
        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()
    End Sub

    Private Sub Combo1_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Combo1.SelectedIndexChanged
        On Error GoTo ErrorHandler

        Dim Rn, R1, GYOU As Short
        GBLDebugTrace.ZZStart("frmK:Combo1_Click")

        ' The grid is disabled, hidden and has layout suspended while each row's visibility is
        ' toggled, and it is restored only after the loop.
        vaSpread1.Enabled = False
        vaSpread1.SuspendLayout()

        vaSpread1.Visible = False
        With vaSpread1_Sheet1
            GYOU = 0
            R1 = 0
            ' Rn is one-based, so every cell access uses Rn - 1. Column 6 holds the group number
            ' matched against the combo index; rows with a blank group are always hidden.
            For Rn = 1 To .RowCount
                If .Cells(Rn - 1, 6).Text = "" Then
                    .SetRowVisible(Rn - 1, False)
                Else
                    If Combo1.SelectedIndex = CDbl(.Cells(Rn - 1, 6).Text) Then
                        .SetRowVisible(Rn - 1, True)
                        GYOU = GYOU + 1
                        ' R1 keeps the one-based number of the first visible row, which later
                        ' becomes the active, selected row.
                        If R1 = 0 Then R1 = Rn
                    Else
                        .SetRowVisible(Rn - 1, False)
                    End If
                End If
            Next Rn

            .SetActiveCell(R1 - 1, 6)
            .AddSelection(R1 - 1, 0, 1, .ColumnCount)
            ' The grid height fits the visible rows, using row 0's height for each. For example, 5
            ' matching rows of 20 pixels give 20 * 5 + 2 = 102.
            vaSpread1.Height = CInt(.Rows(0).Height * GYOU + 2)

            vaSpread1.Visible = True
            vaSpread1.Enabled = True
            vaSpread1.ResumeLayout()
        End With

        Me.Refresh()
        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()
    End Sub

    Public Sub FormLoad()
        On Error GoTo ErrorHandler

        GBLDebugTrace.ZZStart("frmK:Form_Load")
        If PVTDPIResize = False Then
            DPIUtil.AllResizeByDPI(Me, True)
            PVTDPIResize = True
        End If
        vaSpread1.BringToFront()
        ' Rows must be loaded before SelectedIndex is set below. Clear resets the index, so
        ' setting it to 0 raises SelectedIndexChanged, and that handler filters the rows already
        ' in the grid.
        SpdLoadData()
        With Me.Combo1
            .Items.Clear()
            .Items.Add("浴室、便所等の換気方式等")
            .Items.Add("熱源機械室、電気室、エレベーター機械室、駐車場等の換気方式等")
            .Items.Add("火を使用する室等の換気方式等")
            .SelectedIndex = 0
        End With

        setSPDDefaultCursor(vaSpread1)
        setSPDDefaultCursor(vaSpread2)

        setSPDHeaderMultiLine()

        '画面サイズが小さい場合、フォームサイズがはみ出るの対応
        spdInitFor5_0J(Me, Me.Name)
        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()
    End Sub

    Private Function SpdLoadData() As Short
        On Error GoTo ErrorHandler
        ' Returns 0 after loading and -1 if the file cannot be opened. The error handler sets -2
        ' but then re-raises, so a caller sees the exception rather than that value.
        GBLDebugTrace.ZZEnt("SpdLoadData")

        Dim MOJI1 As String
        Dim KOTEIFILE As String
        Dim R, R1 As Short
        Dim TABs As Short
        Dim K1 As String
        Dim K2 As String
        Dim RetnFHANDL As Short

        SpdLoadData = 0
        R1 = 1
        KOTEIFILE = gblAce.GBL_SYSD & "kanki.ace"
        RetnFHANDL = FILOPEN.FileOpenMan(KOTEIFILE, "input", 0)
        If RetnFHANDL >= 0 Then
            With vaSpread1_Sheet1
                Do Until VB.EOF(RetnFHANDL)
                    MOJI1 = VB.LineInput(RetnFHANDL)
                    ' Each line needs a tab. The text before the first tab becomes the row header,
                    ' and the rest is spread across 7 columns starting at column 0. With no tab,
                    ' TABs is 0 and Mid gets a length of -1, which raises into the handler.
                    TABs = InStr(1, MOJI1, Chr(9))
                    K1 = Mid(MOJI1, 1, TABs - 1)
                    K2 = Mid(MOJI1, TABs + 1)
                    setSPDClipRowH(vaSpread1_Sheet1, R1 - 1, 0, 1, 1, K1)
                    setSPDClip(vaSpread1_Sheet1, R1 - 1, 0, 1, 7, K2)
                    R1 = R1 + 1
                Loop
                ' R1 is one past the last row filled, so 3 lines leave R1 at 4 and RowCount at 3.
                ' This trims any rows left over from the designer.
                .RowCount = R1 - 1
            End With
        Else
            SpdLoadData = -1
        End If

        If RetnFHANDL > 0 Then
            FileClose(RetnFHANDL)
        End If
        GBLDebugTrace.ZZExit("SpdLoadData " & CStr(SpdLoadData))
        Exit Function
ErrorHandler:
        SpdLoadData = -2
        ' The error text is replaced by a file-error message naming the master file before it is
        ' raised again to the caller.
        Err.Description = FILOPEN.FileErrorMessage(Err.Number, "マスターファイル KANKI.ACE")
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function

    Private Sub vaSpread1_CellDoubleClick(ByVal sender As Object, ByVal eventArgs As FarPoint.Win.Spread.CellClickEventArgs) Handles vaSpread1.CellDoubleClick
        On Error GoTo ErrorHandler
        Dim ItemText As String


        GBLDebugTrace.ZZStart("frmK:vaSpread1_DblClick")


        With vaSpread1_Sheet1
            ' Uses the row that was double-clicked rather than the active row, under the same
            ' blank-or-zero rule as the OK button.
            ItemText = .Cells(eventArgs.Row, 5).Text
            If ItemText <> "" Then
                If CDbl(ItemText) <> 0 Then
                    PVTEndFlag = CShort(ItemText)
                    vaSpread1.Focus()
                    Me.Close()
                Else
                End If
            End If
        End With
        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()
    End Sub

    Private Sub vaSpread1_KeyDown(ByVal sender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles vaSpread1.KeyDown
        On Error GoTo ErrorHandler

        Dim Rn As Short
        Dim ItemText As String
        GBLDebugTrace.ZZStart("frmK:vaSpread1_KeyDown")

        ' Only Return selects. Other keys fall through to the grid's normal handling.
        If eventArgs.KeyCode = System.Windows.Forms.Keys.Return Then
            With vaSpread1_Sheet1
                Rn = .ActiveRowIndex
                ItemText = .Cells(Rn, 5).Text

                If ItemText <> "" Then
                    If CDbl(ItemText) <> 0 Then
                        PVTEndFlag = CShort(ItemText)
                        vaSpread1.Focus()
                        Me.Close()
                    Else
                    End If
                End If
            End With
        End If
        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()
    End Sub

    Public Function SelectGetline() As Short


        SelectGetline = PVTEndFlag
    End Function

    ''' <summary>
    ''' Prepares the form for reuse: the result is cleared and the first group is shown. If the
    ''' index changes, this runs the filter again, and the selection moves to row 0 in the active
    ''' column.
    ''' </summary>
    Public Sub Activate_Renamed()
        PVTEndFlag = 0
        Combo1.SelectedIndex = 0
        With vaSpread1_Sheet1
            .SetActiveCell(0, .ActiveColumnIndex)
            .AddSelection(0, .ActiveColumnIndex, 1, 1)
        End With
    End Sub

    ''' <summary>
    ''' vaSpread2's column headers are narrow, so a line break after each character stacks the
    ''' header text from top to bottom.
    ''' </summary>
    Private Sub setSPDHeaderMultiLine()
        ' ヘッダー改行設定
        vaSpread2_Sheet1.ColumnHeader.Cells(0, 1).Text = "自" & vbCrLf & "然" & vbCrLf & _
                                                         "換" & vbCrLf & "気"
        vaSpread2_Sheet1.ColumnHeader.Cells(0, 2).Text = "第" & vbCrLf & "一" & vbCrLf & _
                                         "種" & vbCrLf & "換" & vbCrLf & "気"
        vaSpread2_Sheet1.ColumnHeader.Cells(0, 3).Text = "第" & vbCrLf & "二" & vbCrLf & _
                                         "種" & vbCrLf & "換" & vbCrLf & "気"
        vaSpread2_Sheet1.ColumnHeader.Cells(0, 4).Text = "第" & vbCrLf & "三" & vbCrLf & _
                                         "種" & vbCrLf & "換" & vbCrLf & "気"

    End Sub
End Class
