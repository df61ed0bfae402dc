Imports System.Reflection
Imports FarPoint.Win.Spread

''' <summary>
''' Jobs 17-19: 換気量計算, the room list (frmKSelRoom), the room conditions (frmKInpRoom) and the
''' method forms frmKankiNo1..18 with their reference dialogs, through to W.ROM, W.VKT and W.VCL.
''' </summary>
<Collection("Program")>
Public Class VentTests

    ''' <summary>Error boxes of GBLDebugTrace.TraceBack seen (and closed) while a test ran.</summary>
    Private Shared ReadOnly errors As New List(Of String)
    Private Shared watch As System.Windows.Forms.Timer

    Public Sub New()
        ProgramFixture.Run(Sub()
                               If watch IsNot Nothing Then Return
                               watch = New System.Windows.Forms.Timer With {.Interval = 100}
                               AddHandler watch.Tick, AddressOf CloseErrorBoxes
                               watch.Start()
                           End Sub)
        errors.Clear()
    End Sub

    Private Shared Sub CloseErrorBoxes(sender As Object, e As EventArgs)
        For Each f As Form In System.Windows.Forms.Application.OpenForms.Cast(Of Form)().ToList()
            If Not f.Visible OrElse Not f.GetType().Name.Contains("MessageBox") Then Continue For
            Dim fld = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            Dim text = If(fld Is Nothing, f.Text, CStr(fld.GetValue(f)))
            If text.Contains("エラー番号") OrElse f.Text.Contains("異常終了") Then
                errors.Add(text)
                f.Close()
            End If
        Next
    End Sub

    ' ---- helpers: act as the user does, through the controls' own events ----

    ''' <summary>Types text into a grid cell: the editor opens, takes the text and closes (Change).</summary>
    Private Shared Sub TypeCell(spd As FpSpread, row As Integer, col As Integer, text As String)
        spd.ActiveSheet.SetActiveCell(row, col)
        spd.EditMode = True
        spd.EditingControl.Text = text
        spd.StopCellEditing()
    End Sub

    Private Shared Sub Raise(c As Control, method As String, args As EventArgs)
        GetType(Control).GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {args})
    End Sub

    ''' <summary>A click on a button (PerformClick does nothing while the main window is hidden).</summary>
    Private Shared Sub Click(b As Control)
        Raise(b, "OnClick", EventArgs.Empty)
    End Sub

    ''' <summary>Types text into a box and presses Enter.</summary>
    Private Shared Sub Enter(c As Control, text As String)
        c.Text = text
        Raise(c, "OnKeyDown", New KeyEventArgs(Keys.Return))
    End Sub

    ''' <summary>Types text into a box and leaves it.</summary>
    Private Shared Sub Leave(c As Control, text As String)
        c.Text = text
        Raise(c, "OnLeave", EventArgs.Empty)
    End Sub

    ''' <summary>Presses the space bar on a grid's cell (button cells click).</summary>
    Private Shared Sub PressCell(spd As FpSpread, row As Integer, col As Integer)
        spd.ActiveSheet.SetActiveCell(row, col)
        Raise(spd, "OnKeyDown", New KeyEventArgs(Keys.Space))
    End Sub

    Private Shared Function ReadRoom(recNo As Short) As typAcr.RoomConditionRec
        Dim rom As New typAcr.RoomConditionRec
        rom.Initialize()
        ' VB file numbers belong to the assembly that opens them, so the test opens its own.
        Dim f As Integer = FreeFile()
        FileOpen(f, gblAce.GBL_WorkingDirectory & ".ROM", OpenMode.Random, OpenAccess.Read, OpenShare.Shared, 251)
        FileGet(f, rom, recNo)
        FileClose(f)
        Return rom
    End Function

    ''' <summary>A new document, the room list open, and 新規 pressed: the room input form.</summary>
    Private Shared Function NewRoom(kai As String, kigou As String, name As String, area As String, height As String) As frmKInpRoom
        Assert.Equal(0S, GBL_Appli.NewDocEvent())
        Click(ProgramFixture.Forms.frmACE.cmdKanki)
        Click(ProgramFixture.Forms.frmKSelRoom.cmdNEW)
        Dim f = ProgramFixture.Forms.frmKInpRoom
        TypeCell(f.spdKRoom, 0, 0, kai)
        TypeCell(f.spdKRoom, 0, 1, kigou)
        TypeCell(f.spdKRoom, 0, 2, name)
        TypeCell(f.spdKRoom, 0, 3, area)
        TypeCell(f.spdKRoom, 0, 4, height)
        Return f
    End Function

    Private Shared Sub CloseAll()
        For Each f As Form In System.Windows.Forms.Application.OpenForms.Cast(Of Form)().ToList()
            If f.Name.StartsWith("frmK") Then f.Close()
        Next
    End Sub

    <Fact>
    Public Sub NewRoom_AirChanges_OK_WritesTheRoomAndItsSystem()
        Try
            ProgramFixture.Run(Sub()
                                   Dim f = NewRoom("1", "101", "事務室", "50", "3")
                                   Assert.Equal("150.0", Trim(f.spdKRoom_Sheet1.Cells(0, 5).Text))
                                   Leave(f.cboKeitouKigou(0), "EF-1")
                                   Leave(f.TXTKeitouMeisyou(0), "事務室排気")
                                   Click(f.cmdGoKanki)
                                   Dim k1 = ProgramFixture.Forms.frmKankiNo1
                                   ' 10 air changes by default: 150 m3 x 10
                                   Assert.Equal("1500", Trim(k1.lblKaiFuu.Text))
                                   Enter(k1.txtKaisuu, "6")
                                   Assert.Equal("900", Trim(k1.lblKaiFuu.Text))
                                   Assert.Equal("900", Trim(k1.txtV(0).Text))
                                   Click(k1.cmdOK)
                                   Click(f.cmdOK)
                                   Dim rom = ReadRoom(1)
                                   Assert.Equal("101", Trim(rom.ROOM.Kigou))
                                   Assert.Equal(1S, CShort(rom.VRM.KeisanNo))
                                   Assert.Equal(900, rom.VRM.EXKettei)
                                   Dim sel = ProgramFixture.Forms.frmKSelRoom
                                   Assert.Equal(1, sel.spdKSelRoom_Sheet1.RowCount)
                                   Assert.Equal("EF-1", Trim(sel.spdKSelRoom_Sheet1.Cells(0, 0).Text))
                                   CloseAll()
                               End Sub)
            Assert.Empty(errors)
        Finally
            ProgramFixture.ClearAnswers()
        End Try
    End Sub

End Class
