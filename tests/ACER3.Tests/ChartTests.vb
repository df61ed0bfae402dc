Imports System.Reflection
Imports System.Drawing

''' <summary>
''' The psychrometric chart (湿り空気線図) of the unit sizing screens: the chart tab
''' of frmMACU, frmMDCU and frmMSDU, and 拡大描画, which opens frmMSenzu with the chart and its table
''' of state points. Each test starts a new document with one room (room and design conditions,
''' persons and outdoor air entered in 各室負荷入力) and leaves the equipment screens closed again.
''' </summary>
<Collection("Program")>
Public Class ChartTests

    ''' <summary>New document with one room (1F 101, 100 m2, 10 persons at 30 m3/h, room air 26 ℃ /
    ''' 0.0105 in summer and 22 ℃ / 0.0065 in winter) and its loads, written with OK.</summary>
    Private Shared Sub NewDocWithRoom(calc As Integer)
        Dim f = ProgramFixture.Forms
        Assert.Equal(0S, GBL_Appli.NewDocEvent())
        ProgramFixture.Click(f.frmACE.cmdFuka)
        Dim spd = f.frmEditRoom.spdEditRoom
        Dim cells As New Dictionary(Of Integer, String) From {
            {RoomFukaInp.cl_FInp_Col_Kai, "1"}, {RoomFukaInp.cl_FInp_Col_Kigou, "101"},
            {RoomFukaInp.cl_FInp_Col_Meisyou, "ROOM1"}, {RoomFukaInp.cl_FInp_Col_Menseki, "100"},
            {RoomFukaInp.cl_FInp_Col_Takasa, "3"},
            {RoomFukaInp.cl_FInp_Col_RSDB, "26"}, {RoomFukaInp.cl_FInp_Col_RSx, "0.0105"},
            {RoomFukaInp.cl_FInp_Col_RWDB, "22"}, {RoomFukaInp.cl_FInp_Col_RWx, "0.0065"},
            {RoomFukaInp.cl_FInp_Col_NHito, "10"}, {RoomFukaInp.cl_FInp_Col_Gaiki, "30"}}
        For Each c In cells
            EquipTests.TypeCell(spd, 0, c.Key, c.Value)
        Next
        ' 冷房 顕熱 9,12,14,16時, 潜熱 9,12,14,16時, 暖房 顕熱, 潜熱 [W]
        Dim loads = {5000, 6000, 7000, 6500, 1000, 1000, 1000, 1000, 4000, 500}
        For i = 0 To loads.Length - 1
            EquipTests.TypeCell(spd, 0, RoomFukaInp.cl_FInp_Col_qcSH9_0 + i, CStr(loads(i)))
        Next
        ' 空調計算: 0 冷暖とも, 1 冷房のみ, 2 暖房のみ
        spd.ActiveSheet.Cells(0, RoomFukaInp.cl_FInp_Col_Calc1).Value = calc
        ProgramFixture.Click(f.frmEditRoom.cmdOK)
    End Sub

    ''' <summary>所属室設定 of the selected system, the room chosen and taken with OK.</summary>
    Private Shared Sub AssignRoom(selKeito As Button)
        Dim f = ProgramFixture.Forms
        ProgramFixture.Click(selKeito)
        Assert.Equal(1, f.frmMSelRoom.spdMRoom_Sheet1.RowCount)
        f.frmMSelRoom.spdMRoom_Sheet1.SetActiveCell(0, 0)
        f.frmMSelRoom.spdMRoom_Sheet1.AddSelection(0, 0, 1, 1)
        EquipTests.WhenVisible(f.frmMInpRoom, Sub() ProgramFixture.Click(f.frmMInpRoom.cmdOK))
        ProgramFixture.Click(f.frmMSelRoom.cmdInpRoom)
        Assert.Equal("○", f.frmMSelRoom.spdMRoom_Sheet1.Cells(0, 4).Text.Trim())
    End Sub

    Private Shared Sub CloseScreens()
        Dim f = ProgramFixture.Forms
        ProgramFixture.ClearAnswers()
        ' 閉じる of the room list and of the system lists, as the user leaves them
        If f.frmMSelRoom.Visible Then ProgramFixture.Click(f.frmMSelRoom.cmdCLOSE)
        If f.frmMSelKeitoSDU.Visible Then ProgramFixture.Click(f.frmMSelKeitoSDU.cmdCLOSE)
        If f.frmMSelKeito.Visible Then ProgramFixture.Click(f.frmMSelKeito.cmdCLOSE)
        ' what a failed step left open
        For Each frm As Form In {f.frmMSenzu, f.frmMACU, f.frmMDCU, f.frmMSDU, f.frmMSelRoom, f.frmMSelKeitoSDU, f.frmMSelKeito}
            If frm.Visible Then frm.Hide()
        Next
        gblAce.GBL_CHAINFLAG = 0
        TypAcdcu.gblIsDCU = False
        TypAcsdu.gblIsSDU = False
        f.frmACE.EndChildForm()
    End Sub

    ''' <summary>Runs the action on the UI thread from a new document; an error box (DebugTrace.TraceBack)
    ''' is closed and fails the test.</summary>
    Private Shared Sub InNewDocumentWithRoom(action As Action, Optional calc As Integer = 0)
        ProgramFixture.Run(Sub()
                               Dim errors As New List(Of String)
                               Dim watch As New Timer With {.Interval = 100}
                               AddHandler watch.Tick, Sub()
                                                          For Each d In System.Windows.Forms.Application.OpenForms.Cast(Of Form)().ToList()
                                                              Dim text = d.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                                              If text Is Nothing OrElse Not CStr(text.GetValue(d)).StartsWith("エラー番号") Then Continue For
                                                              errors.Add(CStr(text.GetValue(d)))
                                                              ProgramFixture.AllControls(d).OfType(Of Button)().First().PerformClick()
                                                          Next
                                                      End Sub
                               watch.Start()
                               Try
                                   NewDocWithRoom(calc)
                                   action()
                                   Assert.Empty(errors)
                               Finally
                                   watch.Dispose()
                                   CloseScreens()
                               End Try
                           End Sub)
    End Sub

    Private Shared Function Member(o As Object, name As String) As Object
        Return o.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.Static).GetValue(o)
    End Function

    ''' <summary>Shows the 空気線図 tab as the user does.</summary>
    Private Shared Sub ShowChartTab(tab As TabControl)
        tab.SelectedIndex = tab.TabPages.Cast(Of TabPage)().ToList().FindIndex(Function(p) p.Text = "空気線図")
    End Sub

    Private Shared ReadOnly Cooling As Func(Of Color, Boolean) = Function(c) c.R = 0 AndAlso c.G = 0 AndAlso c.B >= 200
    Private Shared ReadOnly Heating As Func(Of Color, Boolean) = Function(c) c.R >= 200 AndAlso c.G = 0 AndAlso c.B = 0

    ''' <summary>True when the chart bitmap, drawn at scale scl, holds the colour of a state point (or
    ''' its line) within 2 pixels of the point (t, x): chart units from SetWin.AirToScr, 645 × 350 of
    ''' them to the picture at scale 1, y upwards from 310.</summary>
    Private Shared Function PointAt(bmp As Bitmap, scl As Single, t As Double, x As Double, colour As Func(Of Color, Boolean)) As Boolean
        Dim h As Double
        Aircd.CalENTAL(t, x, h)
        SetWin.SetSenzScrPara(scl)
        Dim sx, sy As Double
        SetWin.AirToScr(x, h, sx, sy)
        Dim px = CInt(sx * bmp.Width / (645 * scl))
        Dim py = CInt((310 * scl - sy) * bmp.Height / (350 * scl))
        For dx = -2 To 2
            For dy = -2 To 2
                If colour(bmp.GetPixel(px + dx, py + dy)) Then Return True
            Next
        Next
        Return False
    End Function

    Private Shared Function Count(bmp As Bitmap, colour As Func(Of Color, Boolean)) As Integer
        Dim n = 0
        For x = 0 To bmp.Width - 1
            For y = 0 To bmp.Height - 1
                If colour(bmp.GetPixel(x, y)) Then n += 1
            Next
        Next
        Return n
    End Function

    ''' <summary>Share of the bitmap's pixels that are not white: the chart's base lines.</summary>
    Private Shared Function Inked(bmp As Bitmap) As Double
        Dim n = 0
        For x = 0 To bmp.Width - 1 Step 2
            For y = 0 To bmp.Height - 1 Step 2
                If bmp.GetPixel(x, y).ToArgb() <> Color.White.ToArgb() Then n += 1
            Next
        Next
        Return n / ((bmp.Width \ 2) * (bmp.Height \ 2))
    End Function

    ''' <summary>The chart tab of a sizing screen shows the chart with room air (state point 1) on it.</summary>
    Private Shared Sub AssertChartTab(form As Form, tab As TabControl, picture As PictureBox)
        ShowChartTab(tab)
        Assert.True(picture.Visible)
        Dim bmp = CType(Member(form, "PVT_bmp1"), Bitmap)
        Assert.NotNull(bmp)
        Assert.InRange(Inked(bmp), 0.05, 0.9)
        Assert.True(PointAt(bmp, CSng(Member(form, "PVT_Zoom")), 26, 0.0105, Cooling))
    End Sub

    ''' <summary>拡大描画 opens frmMSenzu with the chart, larger than on the tab, and the table of the
    ''' cooling state points from room air on.</summary>
    Private Shared Sub AssertExtended(form As Form, extend As Button, picture As PictureBox)
        Dim senzu = ProgramFixture.Forms.frmMSenzu
        ProgramFixture.Click(extend)
        Assert.True(senzu.Visible)
        Assert.True(senzu.Picture1.Visible)
        Assert.True(senzu.Picture1.Width > picture.Width AndAlso senzu.Picture1.Height > picture.Height)
        Dim bmp = CType(Member(form, "PVT_bmp2"), Bitmap)
        Assert.Equal(senzu.Picture1.ClientSize, bmp.Size)
        Assert.True(PointAt(bmp, 1, 26, 0.0105, Cooling))
        Dim table = senzu.spdAirCond_0_Sheet1
        Assert.True(senzu.spdAirCond_0.Visible)
        Assert.Equal("①", table.RowHeader.Cells(0, 0).Text.Trim())
        Assert.Equal("26.0|0.0105", table.Cells(0, 1).Text.Trim() & "|" & table.Cells(0, 4).Text.Trim())
        Assert.Equal("22.0", senzu.spdAirCond_1_Sheet1.Cells(0, 1).Text.Trim())
        senzu.Close()
    End Sub

    ' ---- unit air handler ----

    <Fact>
    Public Sub UnitAirHandler_ChartTabAndExtendedChart()
        InNewDocumentWithRoom(Sub()
                Dim f = ProgramFixture.Forms
                EquipTests.NewSystem("A1", Function(k) k.optKind(1))
                AssignRoom(f.frmMSelKeito.cmdSYOZOKU)
                ProgramFixture.Click(f.frmMSelRoom.cmdGoAC)
                Assert.True(f.frmMACU.Visible)
                AssertChartTab(f.frmMACU, f.frmMACU.tabMACU, f.frmMACU.Picture1)
                ' the room takes in outdoor air: state point 2, the design outdoor air, is drawn
                Assert.True(PointAt(CType(Member(f.frmMACU, "PVT_bmp1"), Bitmap), CSng(Member(f.frmMACU, "PVT_Zoom")), 34, 0.02, Cooling))
                AssertExtended(f.frmMACU, f.frmMACU.cmdExtend, f.frmMACU.Picture1)
                ProgramFixture.Click(f.frmMACU.cmdCANCEL)
            End Sub)
    End Sub

    <Fact>
    Public Sub UnitAirHandler_HeatingOnly_ChartAndTableShowHeatingAlone()
        InNewDocumentWithRoom(Sub()
                Dim f = ProgramFixture.Forms
                EquipTests.NewSystem("A2", Function(k) k.optKind(1))
                AssignRoom(f.frmMSelKeito.cmdSYOZOKU)
                ProgramFixture.Click(f.frmMSelRoom.cmdGoAC)
                ShowChartTab(f.frmMACU.tabMACU)
                Dim bmp = CType(Member(f.frmMACU, "PVT_bmp1"), Bitmap)
                Assert.Equal(0, Count(bmp, Cooling))
                Assert.True(PointAt(bmp, CSng(Member(f.frmMACU, "PVT_Zoom")), 22, 0.0065, Heating))

                ' 拡大描画 opens on 暖房, without the choice of 冷房, and its heating table is filled
                Dim senzu = f.frmMSenzu
                ProgramFixture.Click(f.frmMACU.cmdExtend)
                Assert.False(senzu.optSeason(0).Visible)
                Assert.True(senzu.optSeason(1).Checked)
                Assert.True(senzu.spdAirCond_1.Visible)
                Assert.Equal("22.0|0.0065", senzu.spdAirCond_1_Sheet1.Cells(0, 1).Text.Trim() & "|" & senzu.spdAirCond_1_Sheet1.Cells(0, 4).Text.Trim())
                Assert.Equal(0, Count(CType(Member(f.frmMACU, "PVT_bmp2"), Bitmap), Cooling))
                senzu.Close()
                ProgramFixture.Click(f.frmMACU.cmdCANCEL)
            End Sub, calc:=2)
    End Sub

    ' ---- double coil ----

    <Fact>
    Public Sub DoubleCoil_ChartTabAndExtendedChart()
        InNewDocumentWithRoom(Sub()
                Dim f = ProgramFixture.Forms
                EquipTests.NewSystem("D1", Function(k) k.optDCU)
                AssignRoom(f.frmMSelKeito.cmdSYOZOKU)
                ProgramFixture.Click(f.frmMSelRoom.cmdGoAC)
                Assert.True(f.frmMDCU.Visible)
                AssertChartTab(f.frmMDCU, f.frmMDCU.tabMACU, f.frmMDCU.Picture1)
                AssertExtended(f.frmMDCU, f.frmMDCU.cmdExtend, f.frmMDCU.Picture1)
                ProgramFixture.Click(f.frmMDCU.cmdCANCEL)
            End Sub)
    End Sub

    ' ---- desiccant system ----

    <Fact>
    Public Sub Desiccant_ChartTabAndExtendedChart()
        InNewDocumentWithRoom(Sub()
                Dim f = ProgramFixture.Forms
                EquipTests.NewSystem("S1", Function(k) k.optSDU)
                ProgramFixture.Click(f.frmMSelKeito.cmdSYOZOKU)
                ProgramFixture.Click(f.frmMSelKeitoSDU.cmdNEW)
                f.frmMInpKeitoSDUChild.txtKeitouKigou.Text = "SC1"
                f.frmMInpKeitoSDUChild.txtKeitouMeisyou.Text = "CHILD"
                f.frmMInpKeitoSDUChild._optKind_1.Checked = True
                ProgramFixture.Click(f.frmMInpKeitoSDUChild.cmdOK)
                f.frmMSelKeitoSDU.spdMSelKeitou_Sheet1.AddSelection(0, 0, 1, 1)
                AssignRoom(f.frmMSelKeitoSDU.cmdSYOZOKU)
                ProgramFixture.Click(f.frmMSelRoom.cmdGoAC)
                ProgramFixture.Click(f.frmMACU.cmdOK)
                ProgramFixture.Click(f.frmMSelKeitoSDU.cmdGoAC)
                Assert.True(f.frmMSDU.Visible)
                AssertChartTab(f.frmMSDU, f.frmMSDU.tabMACU, f.frmMSDU.Picture1)
                AssertExtended(f.frmMSDU, f.frmMSDU.cmdExtend, f.frmMSDU.Picture1)
                ProgramFixture.Click(f.frmMSDU.cmdCANCEL)
            End Sub)
    End Sub

    ''' <summary>The room list left with 閉じる, then デシカント外調機算定 → OK: 所属室設定 opens the room
    ''' list again, and in the main system list the desiccant list.</summary>
    <Fact>
    Public Sub Desiccant_AfterSizing_RoomAssignmentOpensAgain()
        InNewDocumentWithRoom(Sub()
                Dim f = ProgramFixture.Forms
                EquipTests.NewSystem("S2", Function(k) k.optSDU)
                ProgramFixture.Click(f.frmMSelKeito.cmdSYOZOKU)
                ProgramFixture.Click(f.frmMSelKeitoSDU.cmdNEW)
                f.frmMInpKeitoSDUChild.txtKeitouKigou.Text = "SC2"
                f.frmMInpKeitoSDUChild.txtKeitouMeisyou.Text = "CHILD"
                f.frmMInpKeitoSDUChild._optKind_1.Checked = True
                ProgramFixture.Click(f.frmMInpKeitoSDUChild.cmdOK)
                f.frmMSelKeitoSDU.spdMSelKeitou_Sheet1.AddSelection(0, 0, 1, 1)
                AssignRoom(f.frmMSelKeitoSDU.cmdSYOZOKU)
                ProgramFixture.Click(f.frmMSelRoom.cmdCLOSE)
                ProgramFixture.Click(f.frmMSelKeitoSDU.cmdGoAC)
                Assert.True(f.frmMSDU.Visible)
                ProgramFixture.AnswerMessage(DialogResult.OK)
                ProgramFixture.Click(f.frmMSDU.cmdOK)
                ProgramFixture.Click(f.frmMSelKeitoSDU.cmdSYOZOKU)
                Assert.True(f.frmMSelRoom.Visible)
                ProgramFixture.Click(f.frmMSelRoom.cmdCLOSE)
                ProgramFixture.Click(f.frmMSelKeitoSDU.cmdCLOSE)
                ProgramFixture.Click(f.frmMSelKeito.cmdSYOZOKU)
                Assert.True(f.frmMSelKeitoSDU.Visible)
            End Sub)
    End Sub

    ''' <summary>拡大描画 activated only after frmMACU has drawn it, as a window manager activates it at
    ''' the first click: the window stays enabled, 暖房 switches the table, and it closes and opens again.</summary>
    <Fact>
    Public Sub UnitAirHandler_ExtendedChartActivatedLate_AnswersClicks()
        InNewDocumentWithRoom(Sub()
                Dim f = ProgramFixture.Forms
                EquipTests.NewSystem("A3", Function(k) k.optKind(1))
                AssignRoom(f.frmMSelKeito.cmdSYOZOKU)
                ProgramFixture.Click(f.frmMSelRoom.cmdGoAC)
                Dim senzu = f.frmMSenzu
                ProgramFixture.Click(f.frmMACU.cmdExtend)
                ' the activation comes now, after frmMACU has drawn and enabled the window
                GetType(Form).GetMethod("OnActivated", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(senzu, {EventArgs.Empty})
                Assert.True(senzu.Enabled)
                ProgramFixture.Click(senzu.optSeason(1))
                Assert.True(senzu.spdAirCond_1.Visible AndAlso Not senzu.spdAirCond_0.Visible)
                ProgramFixture.Click(senzu.cmdCLOSE)
                Assert.True(senzu.IsDisposed)
                ProgramFixture.Click(f.frmMACU.cmdExtend)
                Assert.True(f.frmMSenzu.Visible AndAlso f.frmMSenzu.Enabled)
                f.frmMSenzu.Close()
                ProgramFixture.Click(f.frmMACU.cmdCANCEL)
            End Sub)
    End Sub

End Class
