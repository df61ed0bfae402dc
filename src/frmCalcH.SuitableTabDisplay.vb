' Chooses which tab and which radio button the form shows by matching the current sr and wr values
' against stored lines of conditions. displayTabWithSuitableData first asks validateSuitable for a
' matching Option2 line, unless Call_From is 1. If that finds nothing, it scans three row pairs of
' spdInpSitsnai_Sheet1 for a matching Option1 line. mInitCtrlArray fills the Option1 and Option2
' arrays and wires their CheckedChanged handlers, so it must run before
' displayTabWithSuitableData, which indexes those arrays.
Partial Friend Class frmCalcH
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' matched_line stays -1 through both searches when nothing matches, and that value is what
    ''' sends control into the later fallback blocks.
    ''' </summary>
    Private Sub displayTabWithSuitableData()
        Const PROCEDURE_NAME As String = "displayTabWithSuitableData"
        AppMain.GBLDebugTrace.ZZEnt(PROCEDURE_NAME)
        Dim temp As String
        Dim qualified As Boolean
        Dim matched_line As Integer = -1

        If Call_From <> 1 Then

            ' A result of -1 means no stored line matched; any other value is used directly as an
            ' Option2 index, so it must be 0 to 2.
            matched_line = Gbl_OND.Gbl_Mech_PlanCondMan.validateSuitable(srDB, srRH, SRH, srX, wrDB, wrRH, WRH, wrX)

            If matched_line > -1 Then
                tabs.SelectedTab = tabGenMaster
                Option2(matched_line).Focus()
                Option2(matched_line).Checked = True
                ' The handler is called directly because setting Checked on a button that is
                ' already checked raises no CheckedChanged event.
                Call Option2_CheckedChanged(Option2(matched_line), Nothing)
            Else
                ' With no match the tab is left as it is, but the first Option2 line is still
                ' selected.
                Option2(0).Focus()
                Option2(0).Checked = True
                Call Option2_CheckedChanged(Option2(0), Nothing)
            End If
        End If

        ' Reached when Call_From is 1 or when validateSuitable found no match.
        If matched_line < 0 Then
            For line_number As Integer = 0 To 2
                temp = spdInpSitsnai_Sheet1.Cells(line_number * 2, 1).Text
                qualified = Math.Abs(CSng(temp) - srDB) <= 0.01#
                temp = spdInpSitsnai_Sheet1.Cells(line_number * 2, 2).Text
                qualified = qualified And Math.Abs(CSng(temp) - srRH) <= 0.01#
                temp = spdInpSitsnai_Sheet1.Cells(line_number * 2, 3).Text
                qualified = qualified And Math.Abs(CSng(temp) - SRH) <= 0.01#
                temp = spdInpSitsnai_Sheet1.Cells(line_number * 2, 4).Text
                ' The fourth column gets a much tighter tolerance than the 0.01 used for the first
                ' three, and its wr counterpart uses a different one again.
                qualified = qualified And Math.Abs(CSng(temp) - srX) <= 0.00001#
                temp = spdInpSitsnai_Sheet1.Cells((line_number * 2) + 1, 1).Text
                qualified = qualified And Math.Abs(CSng(temp) - wrDB) <= 0.01#
                temp = spdInpSitsnai_Sheet1.Cells((line_number * 2) + 1, 2).Text
                qualified = qualified And Math.Abs(CSng(temp) - wrRH) <= 0.01#
                temp = spdInpSitsnai_Sheet1.Cells((line_number * 2) + 1, 3).Text
                qualified = qualified And Math.Abs(CSng(temp) - WRH) <= 0.01#
                temp = spdInpSitsnai_Sheet1.Cells((line_number * 2) + 1, 4).Text
                qualified = qualified And Math.Abs(CSng(temp) - wrX) <= 0.0001#
                ' The first matching line wins, and later lines are not compared.
                If qualified = True Then
                    matched_line = line_number
                    Exit For
                End If
            Next line_number
            If matched_line > -1 Then
                tabs.SelectedTab = tabDesHsCond
                Option1(matched_line).Focus()
                Option1(matched_line).Checked = True
                Call Option1_CheckedChanged(Option1(matched_line), Nothing)
            Else
                Option1(0).Focus()
                Option1(0).Checked = True
                Call Option1_CheckedChanged(Option1(0), Nothing)
            End If
        End If

        ' Still negative only when neither search matched; this selects the design tab and the
        ' first Option1 line again, without calling the handler.
        If matched_line < 0 Then
            tabs.SelectedTab = tabDesHsCond
            Option1(0).Focus()
            Option1(0).Checked = True
        End If
        AppMain.GBLDebugTrace.ZZExit(PROCEDURE_NAME)
    End Sub


    ''' <summary>
    ''' Option1 holds four buttons, though the sheet search only indexes 0 to 2.
    ''' </summary>
    Private Sub mInitCtrlArray()
        Const PROCEDURE_NAME As String = "mInitCtrlArray"
        AppMain.GBLDebugTrace.ZZEnt(PROCEDURE_NAME)
        Option1(0) = _Option1_0
        Option1(1) = _Option1_1
        Option1(2) = _Option1_2
        Option1(3) = _Option1_3

        Option2(0) = _Option2_0
        Option2(1) = _Option2_1
        Option2(2) = _Option2_2

        ' Removing each handler before adding it keeps a second call from attaching it twice;
        ' removing a handler that is not attached does nothing.
        RemoveHandler _Option1_0.CheckedChanged, AddressOf Option1_CheckedChanged
        RemoveHandler _Option1_1.CheckedChanged, AddressOf Option1_CheckedChanged
        RemoveHandler _Option1_2.CheckedChanged, AddressOf Option1_CheckedChanged
        RemoveHandler _Option1_3.CheckedChanged, AddressOf Option1_CheckedChanged

        RemoveHandler _Option2_0.CheckedChanged, AddressOf Option2_CheckedChanged
        RemoveHandler _Option2_1.CheckedChanged, AddressOf Option2_CheckedChanged
        RemoveHandler _Option2_2.CheckedChanged, AddressOf Option2_CheckedChanged

        AddHandler _Option1_0.CheckedChanged, AddressOf Option1_CheckedChanged
        AddHandler _Option1_1.CheckedChanged, AddressOf Option1_CheckedChanged
        AddHandler _Option1_2.CheckedChanged, AddressOf Option1_CheckedChanged
        AddHandler _Option1_3.CheckedChanged, AddressOf Option1_CheckedChanged

        AddHandler _Option2_0.CheckedChanged, AddressOf Option2_CheckedChanged
        AddHandler _Option2_1.CheckedChanged, AddressOf Option2_CheckedChanged
        AddHandler _Option2_2.CheckedChanged, AddressOf Option2_CheckedChanged
        AppMain.GBLDebugTrace.ZZExit(PROCEDURE_NAME)
    End Sub


End Class
