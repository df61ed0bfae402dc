' Part of frmMACU that handles window creation, resizing and display refresh. WndProc removes the
' caption style when the window is created, and Resize hands layout to Resize_Renamed once
' initialization has finished. DispRefresh reads a bit mask and redraws the chosen views, the
' ventilation spread (DispVENT then RemoveVentTable) and the chart, stopping at the first negative
' result. InpYonetsu writes the edited temperature into AirCond(10, 2) and ACUDATA.AirPicture,
' then recalculates and redraws view 2. DispVentTotal fills the totals row under the ventilation
' spread.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class frmMACU
	Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナ生成コード "
	Public WithEvents Picture1 As System.Windows.Forms.PictureBox
    Public WithEvents chkGaikiYusen As System.Windows.Forms.CheckBox
    Public WithEvents chkRHKotei As System.Windows.Forms.CheckBox
    Public WithEvents txtPlanOnsuidt As System.Windows.Forms.TextBox
    Public WithEvents txtdtc2 As System.Windows.Forms.TextBox
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents cmdKatabanUp As Button
    Public WithEvents cmdKatabanDown As Button
#End Region
    ''' <summary>
    ''' On WM_CREATE the window style is read and written back with the caption bits cleared, so the
    ''' form has no title bar. Every message, WM_CREATE included, is still passed to the base
    ''' WndProc afterwards.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        Const WM_CREATE As Integer = 1
        Const GWL_STYLE As Integer = -16
        Const WS_CAPTION As Long = &HC00000

        Dim st As UInteger
        Select Case m.Msg
            Case WM_CREATE
                st = GetWindowLongW(Handle, GWL_STYLE)
                SetWindowLongW(Handle, GWL_STYLE, st And Not WS_CAPTION)
        End Select
        MyBase.WndProc(m)
    End Sub
    ''' <summary>
    ''' Skips layout while IsInitializing is set. Any error goes to GBLDebugTrace.TraceBack instead
    ''' of propagating.
    ''' </summary>
    Private Sub frmMACU_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
        On Error GoTo OnErr


        GBLDebugTrace.ZZStart("frmMACU:Form_Resize")


10:     If IsInitializing Then
20:         Exit Sub
30:     End If
40:     Resize_Renamed()


41:     Exit Sub
OnErr:
42:     GBLDebugTrace.TraceBack()
    End Sub

    Property OutKind() As Short
        Get
            Return PVT_OutKind
        End Get
        Set(ByVal Value As Short)
            PVT_OutKind = Value
        End Set
    End Property
    ''' <summary>
    ''' Gives the locked cells of both air-condition sheets the same background colour.
    ''' </summary>
    Private Sub Init_spdAirCond()

10:     spdAirCond_0_Sheet1.LockBackColor = ColorTranslator.FromOle(&H80FFFF)
20:     spdAirCond_1_Sheet1.LockBackColor = ColorTranslator.FromOle(&H80FFFF)

    End Sub
    ''' <summary>
    ''' The TextBoxNumInvalidRange result is not checked, so conversion of the text always goes
    ''' ahead.
    ''' </summary>
    Private Sub InpYonetsu()
        Dim Temp, TNew As Single
        Dim opcode, Retcode As Short

10:     Retcode = TextBoxNumInvalidRange(txtYonetsu)
20:     TNew = CSng(txtYonetsu.Text)
30:     TNew = AROUND(TNew, 10)
40:     AirCond(10, 2).t = TNew
50:     opcode = 0 '2000.9.6 (負荷計算書から取り込まれるものは常に不飽和)
70:     AirCond(10, 2).X = AirCond(2, 2).X 'made 2000.9.6 (OAのxと合わせる)
60:     Call CalENTAL(AirCond(10, 2).t, AirCond(10, 2).X, Temp)
65:     AirCond(10, 2).h = Temp

        'made 2006.2.13 AirPictureの更新が欠けていた
149:    ACUDATA.AirPicture.AirH(9).t = AirCond(10, 2).t
150:    ACUDATA.AirPicture.AirH(9).h = AirCond(10, 2).h
151:    ACUDATA.AirPicture.AirH(9).X = AirCond(10, 2).X

90:     Call recalcACU()
100:    Call CalAirCond(ACUDATA, AirCond, AcuForm, EXV)
110:    Call DispTab1(Me, AirCond, AcuForm, 2)

    End Sub
    ''' <summary>
    ''' Sizes spdSoufuu to as many whole rows as fit in panel 3, then moves spdSoufuuKei directly
    ''' beneath it.
    ''' </summary>
    Private Sub RemoveVentTable()
        '------スプレッドの幅、高さ調整

        Const fRowDef As Integer = 16
        Dim Hei As Integer
        Dim RowCnt As Integer
        Dim Col As Integer

        ' The available height is the panel height minus the title, the totals spread, the caption
        ' and an 8-pixel DPI-scaled margin.
        Hei = pnlMACU(3).Height
        Col = spdSoufuu.Left
        'キャプションとスプレッドの位置を合わせた
        Hei = Hei - spdTitle.Top - spdTitle.Height - spdSoufuuKei.Height - 8 * GBL_DPIFactorY - cptFuuRyouHi.Height

        ' Int truncates, so only whole rows count. For example, 200 available with 16-high rows
        ' gives 12 rows. The result is capped at the sheet's row count.
        RowCnt = Int(Hei / spdSoufuu_Sheet1.Rows(0).Height)
        If spdSoufuu_Sheet1.RowCount < RowCnt Then RowCnt = spdSoufuu_Sheet1.RowCount
        ' If the view would run past the last row, pull the top row back. For example, 20 rows, 8
        ' visible and a 0-based top row of 15 gives 23, which is over 20, so the top becomes 12.
        If RowCnt + spdSoufuu.GetViewportTopRow(0) > spdSoufuu_Sheet1.RowCount Then
            spdSoufuu.SetViewportTopRow(0, spdSoufuu_Sheet1.RowCount - RowCnt)
        End If
        'UPGRADE_WARNING: オブジェクト spdSoufuu_Sheet1.Rows(). の既定プロパティが解決されました。 詳細についてはクリックしてください。 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
        spdSoufuu_Sheet1.SetMultipleRowHeights(0, spdSoufuu_Sheet1.RowCount, fRowDef)
        'UPGRADE_WARNING: オブジェクト spdSoufuu_Sheet1.Rows().Height の既定プロパティが解決されました。 詳細についてはクリックしてください。 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
        spdSoufuu.SetBounds(spdSoufuu.Left, spdSoufuu.Top, _
                             spdSoufuu.Width, RowCnt * spdSoufuu_Sheet1.RowHeader.Rows(0).Height + 2 * GBL_DPIFactorY)
        ' spdSoufuuKei sits one DPI-scaled pixel above the bottom of the last visible row. Only
        ' its location changes, so the zero width and height are ignored.
        spdSoufuuKei.SetBounds(Col, _
                        spdSoufuu.Top + RowCnt * spdSoufuu_Sheet1.RowHeader.Rows(0).Height - 1 * GBL_DPIFactorY, _
                        0, _
                        0, _
                        Windows.Forms.BoundsSpecified.Location)


    End Sub
    ''' <summary>
    ''' Each bit of DispTab selects a part: 1 basic, 2 and 4 the DispTab1 views, 8 ventilation, 16
    ''' edit, 32 DispTab5, 64 chart. For example, 12 redraws view 2 and the ventilation spread. A
    ''' negative code from bit 16 or 64 is returned at once. Later parts are then skipped,
    ''' FrmActivateFlag stays 0 and EntalBuf1 is not refreshed.
    ''' </summary>
    Private Function DispRefresh(ByRef DispTab As Short) As Short

        Dim R As Short
        Dim Retcode As Short
        Dim i As Short

4999:        GBLDebugTrace.ZZEnt("DispRefresh")


5000:      R = 0
5001:      FrmActivateFlag = 0

5002:      If DispTab And 1 Then
5003:          Call DispBasicCond(ACUDATA)
5004:      End If
5005:      If DispTab And 2 Then
5006:          If GBL_KEITOU.Syukei <> 20101 And ACUDATA.Capacity.KeisanKubun <> 3 Then
5007:              Call DispTab1(Me, AirCond, AcuForm, 1)
5008:          End If
5009:      End If
5010:      If DispTab And 4 Then
5011:          Call DispTab1(Me, AirCond, AcuForm, 2)
5012:      End If
5013:      If DispTab And 8 Then
5014:          Call DispVENT(ACUDATA)
5016:          Call RemoveVentTable()
5017:      End If
5018:      If DispTab And 16 Then
5019:          If KindOfAC = 1 Then
5020:              Retcode = EDTACU1(ACUDATA)
5021:              If Retcode < 0 Then
5022:                  R = Retcode
5023:                  GoTo 99999
5024:              End If
5025:          Else
5026:              Retcode = EDTACC1(ACUDATA, ACCD)
5027:              If Retcode < 0 Then
5028:                  R = Retcode
5029:                  GoTo 99999
5030:              End If
5031:          End If
5032:      End If

5033:      If DispTab And 32 Then
5034:          If KindOfAC = 1 Then
5035:              Call DispTab5(ACUDATA)
5036:          Else
5037:              Call DispTab5C(ACUDATA)
5038:          End If
5039:      End If


5057:      If DispTab And 64 Then
5058:          Retcode = Draw空気線図(Me)
5059:          If Retcode < 0 Then
5060:              R = Retcode
5061:              GoTo 99999
5062:          End If
5063:      End If
5064:      FrmActivateFlag = 1
5065:  For i = 0 To 100
5066:      With EntalBuf1(i)
5067:          .X = EntalBuf(i).X
5068:          .y = EntalBuf(i).y
5069:          .ARG = EntalBuf(i).ARG
5070:          .MojiText = EntalBuf(i).MojiText
5071:          .Flag = EntalBuf(i).Flag
5072:          .FType = EntalBuf(i).FType
5073:      End With
5074:  Next

99999:
100000:        DispRefresh = R

5999:        GBLDebugTrace.ZZExit("DispRefresh " & R)

    End Function

    '-----スプレッド設備機器表の内容更新

    Private Sub DispVentTotal()
100:     GBLDebugTrace.ZZEnt("DispVentTotal")

        Dim Str As String
110:     Str = Strf_.strform(RoomBuf(0).ACV.qv, 8, 0)

    ' Eight tab-separated cells are built for the totals row: qv, V1, an empty cell from the
    ' double tab, OA, Qrc, dth, Qrh and Qr. Each value is formatted by Strf_.strform.
    Str = Str & vbTab
	Str = Str & "" & Strf_.strform(RoomBuf(0).ACV.V1, 6, 0) '2000.5.31

    Str = Str & vbTab & vbTab
    Str = Str & "" & Strf_.strform(RoomBuf(0).ACN.OA, 6, 0) '2000.5.31

    Str = Str & vbTab
    Str = Str & "" & Strf_.strform(RoomBuf(0).ACV.Qrc, 8, 0) '2000.5.31

    Str = Str & vbTab
	Str = Str & "" & Strf_.strform(RoomBuf(0).ACV.dth, 5, 1) '2000.5.31

    Str = Str & vbTab
    Str = Str & "" & Strf_.strform(RoomBuf(0).ACV.Qrh, 10, 0) '2000.5.31 送風機は軸動力までしか取れないので顕熱のみ

    Str = Str & vbTab
    Str = Str & "" & Strf_.strform(RoomBuf(0).ACV.Qr, 10, 0) '2000.5.31

    ' The whole string is pasted into spdSoufuuKei starting at row 0, column 0.
    AppUtilForDotNet.setSPDClip(spdSoufuuKei_Sheet1, 0, 0, 1, 8, Str)

800:     GBLDebugTrace.ZZExit("DispVentTotal")
    End Sub

End Class
