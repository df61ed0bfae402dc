' Lists the rooms of the ventilation calculation in a spread grid and routes the user to editing,
' copying, deleting, picking rooms converted from MECH, and viewing the system list. Data comes
' from the global tables in gblACVind, which AceVSub3 rebuilds before every refill, and from the
' ".ROM", ".VKT" and ".ZON" working files. Each grid row carries hidden columns; column 13 holds
' the room's position in GBL_RMDINDEX and is how every handler turns a selected row into nowrec.
' FormLoad must run before Activate_Renamed, which builds the indexes and fills the grid. Editing
' hands the position over through FILVSL and then swaps this form for frmKInpRoom. Closing
' recomputes the system totals in ".VKT".
Option Strict Off
Option Explicit On
Imports System.Runtime.InteropServices
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.Model

Friend Class frmKSelRoom
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Win32 style accessors, used only by WndProc to remove the caption bits from this form's
    ''' window style.
    ''' </summary>
    <DllImport("user32.dll", EntryPoint:="GetWindowLongW", CharSet:=CharSet.Auto)>
    Public Shared Function GetWindowLongW(ByVal hWnd As IntPtr, ByVal nIndex As Integer) As Integer
    End Function
    <DllImport("user32.dll", EntryPoint:="SetWindowLongW", CharSet:=CharSet.Auto)>
    Public Shared Function SetWindowLongW(ByVal hWnd As IntPtr, ByVal nIndex As Integer, ByVal dwNewLong As Integer) As Integer
    End Function

    ''' <summary>
    ''' GWL_STYLE selects the style word in GetWindowLongW/SetWindowLongW, WS_CAPTION is the mask
    ''' cleared from it, and WM_CREATE is the message on which that happens.
    ''' </summary>
    Private Const GWL_STYLE As Integer = -16
    Private Const WS_CAPTION As ULong = &HC00000UL
    Private Const WM_CREATE As Integer = &H1

    ''' <summary>
    ''' Minimum layout size in unscaled pixels; Resize_Renamed multiplies these by the DPI factors
    ''' before clamping the client size to them.
    ''' </summary>
    Const DEFFRMHEIGHT As Integer = 357
    Const DEFFRMWIDTH As Integer = 594

    ''' <summary>
    ''' Set to 0 while the form is loading or a delete is running and to 1 once it is active again;
    ''' it is only written in this class.
    ''' </summary>
    Private FrmActivateFlag As Short
    ''' <summary>
    ''' One past the last index entry (GBL_NUMRMD + 1), the position from which cmdNEW starts
    ''' looking for a free slot.
    ''' </summary>
    Private TABLEMAX As Short
    ''' <summary>
    ''' Passed to MakeIndex_VentRoom whenever the indexes are rebuilt and compared against 200 to
    ''' limit new and copied rooms.
    ''' </summary>
    Private NewRoom As Short

    ''' <summary>
    ''' 1-based position in GBL_RMDINDEX for the room being worked on; handlers read it from grid
    ''' column 13 of the selected row. Several methods take a parameter of the same name, which
    ''' hides this field inside them.
    ''' </summary>
    Private nowrec As Short
    ''' <summary>
    ''' Sort direction per 1-based header column (0 is the top-left corner), either -1 or 0;
    ''' FormLoad sets all to -1 and a repeated click on the same column flips it.
    ''' </summary>
    Private sortflag(13) As Short
    ''' <summary>
    ''' Last header column sorted, in the same 1-based numbering as sortflag, or -1 when none;
    ''' SetRoom replays that sort after a refill.
    ''' </summary>
    Private bakcol As Integer

    Private PVT_frmMain As Object

    Private IsInitializing As Boolean
    ''' <summary>
    ''' Sort helper bound to the grid sheet, created in FormLoad and used by _ClickEvent.
    ''' </summary>
    Private PVT_SpreadSort As SpreadSortClass

    ' DPIによりリサイズを行ったかを保持
    Private PVTDPIResize As Boolean = False

    ''' <summary>
    ''' IsInitializing stays True across InitializeComponent so the Resize handler and
    ''' Resize_Renamed return early while the controls are still being built. The form is then made
    ''' an MDI child of frmACE.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        IsInitializing = True
        InitializeComponent()
        IsInitializing = False

        ' 初期化を InitializeComponent() 呼び出しの後で追加します。
        MdiParent = My.Forms.frmACE
        My.Forms.frmACE.Show()

    End Sub

#Region " スタイル定義 "
    ''' <summary>
    ''' On WM_CREATE the style word is read and written back without the caption bits, before the
    ''' base class handles the message.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        Select Case m.Msg
            Case WM_CREATE
                ' フォームのスタイルをキャプション無しに設定する
                Dim style As UInteger = CUInt(GetWindowLongW(Me.Handle, GWL_STYLE))
                SetWindowLongW(Me.Handle, GWL_STYLE, CInt(style And Not WS_CAPTION))
        End Select
        ' Every message, including WM_CREATE, still goes to the base handler.
        MyBase.WndProc(m)
    End Sub

#End Region

    ''' <summary>
    ''' Resize events are ignored during construction; errors are traced and not rethrown, so a
    ''' layout failure does not interrupt the user.
    ''' </summary>
    Private Sub frmKSelRoom_Resize(eventSender As Object, eventArgs As EventArgs) Handles Me.Resize
        On Error GoTo ERR
        AppMain.GBLDebugTrace.ZZStart("frmKSelRoom:Form_Resize")
        If IsInitializing Then
            AppMain.GBLDebugTrace.ZZExit("frmKSelRoom:Form_Resize")
            Exit Sub
        End If

        Call Resize_Renamed()
        AppMain.GBLDebugTrace.ZZExit("frmKSelRoom:Form_Resize")
        Exit Sub

ERR:
        Call AppMain.GBLDebugTrace.TraceBack()
        AppMain.GBLDebugTrace.ZZExit("frmKSelRoom:Form_Resize")
    End Sub

    '処理概略：入力可／不可のコントロール制御をする
    Private Sub enabledControl(ByRef kind As Boolean)
        ' With kind True the edit, copy, delete and list buttons follow the grid: all four on when
        ' it has rows, all off when it is empty. With False all four are off regardless. cmdNEW,
        ' cmdInMech and cmdCLOSE are never touched here.
        Call AppMain.GBLDebugTrace.ZZEnt("EnabledControl")
        If kind = True Then
            If spdKSelRoom_Sheet1.RowCount = 0 Then
                '修正ボタン
                cmdOK.Enabled = False
                'コピーボタン
                cmdCOPY.Enabled = False
                '削除ボタン
                cmdDELETE.Enabled = False
                'itiranボタン
                cmdItiran.Enabled = False
            Else
                '修正ボタン
                cmdOK.Enabled = True
                'コピーボタン
                cmdCOPY.Enabled = True
                '削除ボタン
                cmdDELETE.Enabled = True
                'itiranボタン
                cmdItiran.Enabled = True
            End If
        Else
            '修正ボタン
            cmdOK.Enabled = False
            'コピーボタン
            cmdCOPY.Enabled = False
            '削除ボタン
            cmdDELETE.Enabled = False
            'itiranボタン
            cmdItiran.Enabled = False
        End If
        Call AppMain.GBLDebugTrace.ZZExit("EnabledControl")
    End Sub

    ''' <summary>
    ''' Stores nowrec in the VSL file under "NOWREC=" and then swaps this form for frmKInpRoom,
    ''' which is given the position that way. A negative status from WriteVSL is returned and the
    ''' form switch is skipped. Other errors are rethrown to the caller.
    ''' </summary>
    Private Function EditRoom(ByRef nowrec As Short) As Short
        Dim ret As Short
        Dim errstat As Short

        ret = 0
        On Error GoTo ERR
        AppMain.GBLDebugTrace.ZZEnt("EditRoom")
        errstat = FILVSL.WriteVSL("NOWREC=", nowrec)
        If errstat < 0 Then
            ret = errstat
            GoTo EXT
        End If

        '処理概略：VSLの書き込みに成功したら、フォームの切り替えをおこなう
        Me.Hide()
        ' The MDI parent is disabled while frmKInpRoom loads and activates, then enabled again.
        My.Forms.frmACE.MDIEnabled = False
        My.Forms.frmKInpRoom.FormLoad()
        My.Forms.frmKInpRoom.Show()
        My.Forms.frmKInpRoom.Activate_Renamed()
        My.Forms.frmACE.MDIEnabled = True

EXT:
        EditRoom = ret
        AppMain.GBLDebugTrace.ZZExit("EditRoom " + CStr(ret))
        Exit Function

ERR:
        Err.Raise(Err.Number, Err.Source, Err.Description)
        EditRoom = ret
    End Function

    ''' <summary>
    ''' Fits the form to the MDI client area, keeps a minimum DPI-scaled size, centres Picture1, and
    ''' sizes the grid to a whole number of 15-pixel rows. The layout is skipped when minimized, but
    ''' the active row is still scrolled into view.
    ''' </summary>
    Public Sub Resize_Renamed()
        Dim HoseiX As Integer
        Dim HoseiY As Integer

        If IsInitializing Then Exit Sub

        If Not Me.WindowState = FormWindowState.Minimized Then

            Me.SetBounds(0, 0, My.Forms.frmACE.GetMdiClient.ClientRectangle.Width, My.Forms.frmACE.GetMdiClient.ClientRectangle.Height)

            ' Example: with a DPI factor of 1.25 and a client width of 600, the minimum is 594 ×
            ' 1.25 = 742.5, so HoseiX becomes CInt(742.5) = 742 (rounded to even).
            HoseiX = CInt(Me.ClientRectangle.Width)
            If HoseiX < DEFFRMWIDTH * DPIUtil.GBL_DPIFactorX Then
                HoseiX = CInt(DEFFRMWIDTH * DPIUtil.GBL_DPIFactorX)
            End If
            HoseiY = CInt(Me.ClientRectangle.Height)
            If HoseiY < DEFFRMHEIGHT * DPIUtil.GBL_DPIFactorY Then
                HoseiY = CInt(DEFFRMHEIGHT * DPIUtil.GBL_DPIFactorY)
            End If

            Dim Gyo As Integer
            Dim X As Integer
            Dim Y As Integer
            Dim W As Integer
            Dim H As Integer

            Y = Picture1.Top
            ' Picture1 is centred horizontally, clamped at the left edge, and only its X and Y are
            ' changed through BoundsSpecified.
            X = CInt((HoseiX - Picture1.Width) / 2)
            If X < 0 Then X = 0
            Picture1.SetBounds(X, Y, 0, 0, BoundsSpecified.X Or BoundsSpecified.Y)

            X = spdKSelRoom.Left
            Y = spdKSelRoom.Top
            ' The grid width leaves a 16-pixel scaled margin, and the height below the grid's top
            ' leaves an 8-pixel scaled margin; both are clamped at 0.
            W = CInt(HoseiX - 16 * DPIUtil.GBL_DPIFactorX)
            If W < 0 Then W = 0
            H = CInt(HoseiY - spdKSelRoom.Top - 8 * DPIUtil.GBL_DPIFactorY)
            If H < 0 Then H = 0

            H = H

            ' Number of whole rows that fit, using the same 15-pixel scaled row height that
            ' ReadHEYA gives every row. Example at factor 1.0 with H = 300: (300 − 2) \ 15 = 19
            ' rows.
            Gyo = (H - 2 * DPIUtil.GBL_DPIFactorY) \ (15 * DPIUtil.GBL_DPIFactorY)

            Dim st As Integer
            ' Extra pixels added below the rows: 7 when scaled, 4 at 100 percent.
            If DPIUtil.GBL_DPIFactorY <> 1.0# Then
                st = 7
            Else
                st = 4
            End If
            ' Height rebuilt from the row count so no partial row shows. Continuing the example:
            ' 15 × 19 + 2 + 4 = 291.
            H = CInt(15 * DPIUtil.GBL_DPIFactorY * Gyo + 2 * DPIUtil.GBL_DPIFactorY + st * DPIUtil.GBL_DPIFactorY)

            spdKSelRoom.SetBounds(X, Y, W, H)
        End If

        ' Runs even when minimized, keeping the active row in view after any resize.
        spdKSelRoom.ShowRow(0, spdKSelRoom_Sheet1.ActiveRowIndex, VerticalPosition.Nearest)

    End Sub


    ''' <summary>
    ''' Collects the index entries whose Cond is 255, lets the user pick one in frmKSelMechRoom, and
    ''' returns its GBL_RMDINDEX position in MNOWREC with a_LastCond = 1. a_LastCond stays 0 when
    ''' there are no such rooms, the dialog is cancelled or the list cannot be filled. The MDI
    ''' parent is disabled for the whole exchange and enabled again at EXT.
    ''' </summary>
    Private Function SelectMechRoom(ByRef a_RMDINDEX() As typAcv.RoomIndexRec, ByRef MNOWREC As Short, ByRef a_LastCond As Short) As Short
        Dim i As Short
        Dim Index As Short
        Dim SelectNo As Short
        Dim RecNo() As Short
        Dim TblIndex() As Short
        Dim selectrec As Short
        Dim ret As Short

        ' Parallel 1-based lists: entry k holds the record number and the index position of the
        ' k-th eligible room.
        ReDim RecNo(1000)
        ReDim TblIndex(1000)


        ret = 0
        a_LastCond = 0
        On Error GoTo ERR
        AppMain.GBLDebugTrace.ZZEnt("SelectMechRoom")

        My.Forms.frmACE.MDIEnabled = False

        '一覧対象の室を抽出
        selectrec = 0
        ' Index entries 1 to 1200 are scanned regardless of GBL_NUMRMD.
        For Index = 1 To 1200
            If a_RMDINDEX(Index).Cond = 255 Then
                selectrec = selectrec + 1
                RecNo(selectrec) = a_RMDINDEX(Index).RecNo
                TblIndex(selectrec) = Index
            End If
        Next


        ' With no eligible room only a warning is shown and a_LastCond stays 0.
        If selectrec > 0 Then

            My.Forms.frmKSelMechRoom.FormLoad()

            My.Forms.frmKSelMechRoom.Hide()

            ' The list is filled while the dialog is hidden; a negative result skips the dialog
            ' and is returned.
            i = DispMechRoom(selectrec, RecNo)
            If i < 0 Then
                ret = i
            Else
                AppUtilForDotNet.CenterPositionView(My.Forms.frmKSelMechRoom, My.Forms.frmACE)

                My.Forms.frmKSelMechRoom.ShowDialog()

                '選択画面の結果を取得 続行/中止
                If My.Forms.frmKSelMechRoom.GetEndStatus() = True Then

                    My.Forms.frmKSelMechRoom.GetArg(SelectNo)
                    ' SelectNo is used as a position in TblIndex, which was filled from 1, to
                    ' recover the GBL_RMDINDEX position.
                    MNOWREC = TblIndex(SelectNo)
                    a_LastCond = 1
                End If

                My.Forms.frmKSelMechRoom.Close()
            End If

        Else
            MsgBox("MECH 令和３年版から変換された室はありませんでした。", MsgBoxStyle.Exclamation, "MECHの室を換気量計算する")
        End If

' Reached on every normal exit, so the MDI parent is re-enabled whether or not a room was chosen.
EXT:
        My.Forms.frmACE.MDIEnabled = True

        SelectMechRoom = ret
        AppMain.GBLDebugTrace.ZZExit("SelectMechRoom " + CStr(a_LastCond))
        Exit Function

ERR:
        Err.Raise(Err.Number, Err.Source, Err.Description)
        SelectMechRoom = ret
    End Function

    ''' <summary>
    ''' Fills frmKSelMechRoom's grid with ED rows, one per record number in REC(1..ED), showing
    ''' floor, symbol and name read from ".ROM". Returns -1 when the file cannot be opened. On an
    ''' error it sets -2, replaces the message with the file text and rethrows.
    ''' </summary>
    Private Function DispMechRoom(ByRef ED As Short, ByRef REC() As Short) As Short
        Dim RoomRec As typAcr.RoomConditionRec
        Dim STR As String
        Dim i As Short
        Dim w_Ren As Short
        Dim FNO As Short
        Dim ret As Short

        ret = 0
        On Error GoTo ERR
        AppMain.GBLDebugTrace.ZZEnt("DispMechRoom")

        RoomRec.Initialize()

        'reset it
        My.Forms.frmKSelMechRoom.spdKSelMechRoom.ResumeLayout()

        With My.Forms.frmKSelMechRoom.spdKSelMechRoom_Sheet1
            .RowCount = ED
            If .RowCount < 16 Then
                ' Fewer than 16 rows shrinks the grid to the header plus the rows plus 2 pixels;
                ' for example a 20-pixel header with 3 rows of 15 gives 67.
                My.Forms.frmKSelMechRoom.spdKSelMechRoom.Height = CInt(.ColumnHeader.Rows(0).Height + .Rows(0).Height * .RowCount + 2)
            End If
        End With



        STR = gblAce.GBL_WorkingDirectory & ".ROM"
        ' FileOpenMan returns a negative number on failure; otherwise a file number opened for
        ' random access with the room record length.
        FNO = CShort(FILOPEN.FileOpenMan(STR, "RAND_RW", typAcr.RoomConditionRecLength))
        If FNO < 0 Then
            ret = -1
        Else
            w_Ren = 0
            For i = 1 To ED
                w_Ren = w_Ren + 1

                ' The strings are blanked first so that an entry whose record number is 0 or less
                ' shows empty cells instead of the previous room's text.
                RoomRec.ROOM.Kai = ""
                RoomRec.ROOM.Kigou = ""
                RoomRec.ROOM.Meisyou = ""
                If REC(i) > 0 Then
                    FileGet(FNO, RoomRec, REC(i))
                End If

                'Set Index
                STR = RoomRec.ROOM.Kai & vbTab & RoomRec.ROOM.Kigou & vbTab & RoomRec.ROOM.Meisyou

                'Set VKT Data
                With My.Forms.frmKSelMechRoom
                    ' Writes the tab-separated text into row w_Ren − 1, columns 0 to 2; w_Ren
                    ' always equals i.
                    Call AppUtilForDotNet.setSPDClip(.spdKSelMechRoom_Sheet1, w_Ren - 1, 0, 1, 3, STR)
                End With


            Next i

            FileClose(FNO)
            ' Zeroing FNO stops EXT from closing the file a second time.
            FNO = 0

            My.Forms.frmKSelMechRoom.spdKSelMechRoom.ResumeLayout()
        End If
EXT:
        If FNO > 0 Then FileClose(FNO)
        DispMechRoom = ret
        AppMain.GBLDebugTrace.ZZExit("DispMechRoom " + CStr(ret))
        Exit Function

ERR:
        ' Any runtime error ends as -2, with the file closed and the error rethrown with a message
        ' naming the ROM working file.
        ret = -2
        Err.Description = FILOPEN.FileErrorMessage(Err.Number, "作業用ファイル ROM")
        If FNO > 0 Then FileClose(FNO)
        Err.Raise(Err.Number, Err.Source, Err.Description)
        DispMechRoom = ret
    End Function

    ''' <summary>
    ''' Fills the main grid with one row per index entry 1..MaxRec. Only entries with Cond 1 are
    ''' read from ".ROM"; others become blank rows through INITHEYA. Each row has 13 visible fields
    ''' (columns 0 to 12) followed by columns 13 to 18: the index position, the record number, the
    ''' exhaust and supply system positions, the floor sort key, and the calculation kind.
    ''' a_LastCond is -1 when the file cannot be opened and -2 on an error, which is also rethrown.
    ''' </summary>
    Private Sub ReadHEYA(ByRef MaxRec As Short, ByRef a_RMDINDEX() As typAcv.RoomIndexRec, ByRef a_VKTINDEX() As Short, ByRef a_VKT() As typAcv.VktRec, ByRef a_LastCond As Short)
        Dim RoomRec As typAcr.RoomConditionRec
        Dim HEYA As typAcv1.kankiDspRoom
        Dim cnt As Short
        Dim RT As Short
        Dim STR As String
        Dim i As Short
        Dim FNO As Short
        Dim StrTmp As String

        spdKSelRoom.SuspendLayout()

        a_LastCond = 0
        On Error GoTo ERR
        AppMain.GBLDebugTrace.ZZEnt("ReadHEYA")
        RoomRec.Initialize()

        STR = gblAce.GBL_WorkingDirectory & ".ROM"
        FNO = CShort(FILOPEN.FileOpenMan(STR, "RAND_RW", typAcr.RoomConditionRecLength))
        If FNO < 0 Then
            a_LastCond = -1
            spdKSelRoom.ResumeLayout()
            GoTo EXT
        End If

        ' The row count is set from MaxRec before the loop, so row cnt − 1 always exists.
        spdKSelRoom_Sheet1.RowCount = MaxRec
        For cnt = 1 To MaxRec
            RT = a_RMDINDEX(cnt).Cond
            Select Case RT
                Case 1

                    '-------------- 室リード------------------------------------
                    RoomRec.ROOM.Kai = ""
                    RoomRec.ROOM.Kigou = ""
                    RoomRec.ROOM.Meisyou = ""
                    FileGet(FNO, RoomRec, a_RMDINDEX(cnt).RecNo)
                    HEYA.Cond = RoomRec.Cond
                    HEYA.KIGO = RoomRec.ROOM.Kigou
                    HEYA.MEI = RoomRec.ROOM.Meisyou
                    HEYA.Kai = RoomRec.ROOM.Kai
                    HEYA.a = RoomRec.ROOM.MENSEKI
                    HEYA.h = RoomRec.ROOM.TAKASA
                    HEYA.v = RoomRec.ROOM.Youseki
                    HEYA.syu = RoomRec.VRM.Syubetu

                    HEYA.KEISAN = RoomRec.VRM.KeisanNo
                    ' A positive system ID is mapped through a_VKTINDEX to its slot in a_VKT to
                    ' get the symbol; without one the symbol is 10 spaces and the volume -1, which
                    ' later prints as a blank cell.
                    If RoomRec.VRM.EXKeitouID > 0 Then
                        HEYA.EXKIGO = a_VKT(a_VKTINDEX(RoomRec.VRM.EXKeitouID)).Kigou
                        HEYA.ex = RoomRec.VRM.EXKettei
                    Else
                        HEYA.EXKIGO = Space(10)
                        HEYA.ex = -1
                    End If

                    If RoomRec.VRM.SAKeitouID > 0 Then
                        HEYA.SAKIGO = a_VKT(a_VKTINDEX(RoomRec.VRM.SAKeitouID)).Kigou
                        HEYA.SA = RoomRec.VRM.SAKettei
                    Else
                        HEYA.SAKIGO = Space(10)
                        HEYA.SA = -1
                    End If
                Case Else
                    Call INITHEYA(HEYA)
            End Select

            ' HEYA.Cond here is the room record's own Cond: 2 is shown as "ACE", any other
            ' positive value as "MECH", and 0 gives an empty row.
            If HEYA.Cond > 0 Then
                '排気・給気
                STR = HEYA.EXKIGO & vbTab & HEYA.SAKIGO & vbTab & HEYA.Kai & vbTab & HEYA.KIGO & vbTab & HEYA.MEI
                ' A negative exhaust or supply volume prints as a single space; otherwise it is
                ' formatted as 8 characters with no decimals.
                If HEYA.ex >= 0 Then
                    StrTmp = STR & vbTab & Strf_.Strf(HEYA.ex, 8, 0)
                    STR = StrTmp
                Else
                    STR = STR & vbTab & " "
                End If

                If HEYA.SA >= 0 Then
                    StrTmp = STR & vbTab & Strf_.Strf(HEYA.SA, 8, 0)
                    STR = StrTmp
                Else
                    STR = STR & vbTab & " "
                End If

                If HEYA.Cond = 2 Then
                    STR = STR & vbTab & "ACE"
                Else
                    STR = STR & vbTab & "MECH"
                End If

                ' Columns 8 to 12: kind number, the calculation name from GBL_KankiKeisanMei, then
                ' three values with 1, 2 and 1 decimals.
                STR = STR & vbTab & CStr(HEYA.syu) & vbTab & Trim(Strf_.MidDelim(gblACVind.GBL_KankiKeisanMei(AceVSub.fncGetKanki(HEYA.KEISAN)), 1)) & vbTab & Strf_.Strf(HEYA.a, 6, 1) & vbTab & Strf_.Strf(HEYA.h, 6, 2) & vbTab & Strf_.Strf(HEYA.v, 8, 1)
            Else
                '空室
                STR = ""
                ' Twelve tabs give 13 empty cells, so the trailing fields still land in columns 13
                ' onward, as they do for filled rows.
                For i = 1 To 12
                    STR = STR & vbTab
                Next i
            End If
            ' Column 13 gets cnt, the GBL_RMDINDEX position that handlers read back as nowrec;
            ' column 14 gets the file record number, used to renumber rows after a delete.
            STR = STR & vbTab & cnt & vbTab & a_RMDINDEX(cnt).RecNo
            STR = STR & vbTab & a_VKTINDEX(a_RMDINDEX(cnt).EXID) & vbTab & a_VKTINDEX(a_RMDINDEX(cnt).SAID)
            ' Columns 17 and 18 are sort keys only: the floor key from SelRoomSub and the number
            ' from fncGetKanki, used by _ClickEvent for the floor and calculation-name columns.
            STR = STR & vbTab & SelRoomSub.GetRoomSORTKey(a_RMDINDEX(cnt).Kai) & vbTab & AceVSub.fncGetKanki(HEYA.KEISAN)

            Call AppUtilForDotNet.setSPDClip(spdKSelRoom_Sheet1, cnt - 1, 0, 1, spdKSelRoom_Sheet1.ColumnCount, STR)
            ' Every row is 15 pixels scaled, matching the row height Resize_Renamed assumes when
            ' fitting the grid.
            spdKSelRoom_Sheet1.Rows(cnt - 1).Height = 15 * DPIUtil.GBL_DPIFactorY

        Next cnt

        FileClose(FNO)
        FNO = 0

        spdKSelRoom.ResumeLayout()
EXT:

        AppMain.GBLDebugTrace.ZZExit("ReadHEYA " + CStr(a_LastCond))
        Exit Sub

ERR:
        ' On an error, layout is resumed and the file closed before the error is rethrown with a
        ' message naming the ROM working file.
        a_LastCond = -2
        spdKSelRoom.ResumeLayout()
        If FNO > 0 Then FileClose(FNO)
        Err.Description = FILOPEN.FileErrorMessage(Err.Number, "作業用ファイル ROM")
        Err.Raise(Err.Number, Err.Source, Err.Description)

    End Sub

    ''' <summary>
    ''' Resets the display record so that Cond 0 selects the empty-row branch in ReadHEYA and no
    ''' values from the previous room remain.
    ''' </summary>
    Private Sub INITHEYA(ByRef HEYA As typAcv1.kankiDspRoom)
        HEYA.Cond = 0
        HEYA.KIGO = ""
        HEYA.MEI = ""
        HEYA.Kai = ""
        HEYA.a = 0
        HEYA.h = 0
        HEYA.v = 0
        HEYA.syu = 0
        HEYA.KEISAN = 0
        HEYA.EXKIGO = ""
        HEYA.ex = 0
        HEYA.SAKIGO = ""
        HEYA.SA = 0
    End Sub

    ''' <summary>
    ''' Fills frmKDispKeitou's grid with systems 1..a_NUMVKT and shows it modally. Each row holds
    ''' the type label, symbol, name, volume and room count, then the type number, the symbol passed
    ''' through ReformStr.Reform at width 10, and the record number. Type 1 rows keep the window
    ''' colour; all other rows are light cyan. It returns 0 normally and rethrows errors.
    ''' </summary>
    Private Function DispKeitou(ByRef a_VKT() As typAcv.VktRec, ByRef a_NUMVKT As Short, ByRef a_VKTINDEX() As Short) As Short
        Dim i As Short
        Dim TYPESTR As String
        Dim KIGOSTR As String
        Dim i0 As String
        Dim VKTSTR As String
        Dim ret As Short

        ret = 0
        On Error GoTo ERR
        AppMain.GBLDebugTrace.ZZEnt("DispKeitou")
        My.Forms.frmACE.MDIEnabled = False

        My.Forms.frmKDispKeitou.FormLoad()

        'Reset
        My.Forms.frmKDispKeitou.Hide()

        My.Forms.frmKDispKeitou.spdKSelKeitou.SuspendLayout()

        My.Forms.frmKDispKeitou.spdKSelKeitou_Sheet1.RowCount = a_NUMVKT

        For i = 1 To a_NUMVKT

            ' Syubetu 1 is labelled as exhaust; any other value, including 0, as supply.
            If a_VKT(i).Syubetu = 1 Then
                TYPESTR = "排気"
            Else
                TYPESTR = "給気"
            End If

            KIGOSTR = TYPESTR & vbTab & a_VKT(i).Kigou & vbTab & a_VKT(i).Meisyou & vbTab & Strf_.Strf(a_VKT(i).Fuuryou, 8, 0) & vbTab & Strf_.Strf(a_VKT(i).RoomNum, 4, 0)

            '   2012/07/13 追加
            i0 = CStr(a_VKT(i).Syubetu)

            VKTSTR = ReformStr.Reform(a_VKT(i).Kigou, 10)
            With My.Forms.frmKDispKeitou
                ' Adding 1000 and keeping the last 3 characters zero-pads the record number: 7
                ' becomes "1007" and then "007".
                Call AppUtilForDotNet.setSPDClip(.spdKSelKeitou_Sheet1, i - 1, 0, 1, 8, KIGOSTR & vbTab & i0 & vbTab & VKTSTR & vbTab & Strings.Right(CStr(1000 + a_VKT(i).RecNo), 3))
            End With

            If a_VKT(i).Syubetu = 1 Then
                My.Forms.frmKDispKeitou.spdKSelKeitou_Sheet1.Cells(i - 1, 0, i - 1, 7).BackColor = System.Drawing.SystemColors.Window 'System Windowの色
            Else
                My.Forms.frmKDispKeitou.spdKSelKeitou_Sheet1.Cells(i - 1, 0, i - 1, 7).BackColor = System.Drawing.Color.FromArgb(200, 255, 255)
            End If
        Next i
        My.Forms.frmKDispKeitou.spdKSelKeitou.ResumeLayout()
        My.Forms.frmKDispKeitou.spdKSelKeitou_Sheet1.SetActiveCell(0, 0)
        ' The MDI parent is enabled again before the modal dialog opens, not after it closes.
        My.Forms.frmACE.MDIEnabled = True
        My.Forms.frmKDispKeitou.ShowDialog()
EXT:
        DispKeitou = ret
        AppMain.GBLDebugTrace.ZZExit("DispKeitou " + CStr(ret))
        Exit Function
ERR:
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function

    ''' <summary>
    ''' Removes the ventilation calculation from the room at index position nowrec. In order: it
    ''' reads the room record, deletes its calculation data, and takes the room's volumes and count
    ''' off its exhaust and supply systems in ".VKT". It then resets the index entry and the room
    ''' record according to the room's Cond. Returns 0, -1 when a file cannot be opened, or -3 when
    ''' DELVCL fails. On an error it sets -2 and rethrows.
    ''' </summary>
    Private Function DeleteVRoom(ByRef nowrec As Short, ByRef a_RMDINDEX() As typAcv.RoomIndexRec, ByRef a_NUMRMD As Object, ByRef a_VKT() As typAcv.VktRec, ByRef a_NUMVKT As Short, ByRef a_VKTINDEX() As Short) As Short
        Dim RoomRec As typAcr.RoomConditionRec
        Dim ZoneRec As typAcz.RoomZoneRec
        Dim FNO As Short
        Dim ret As Short
        Dim errstat As Short
        Dim VktNo As Short
        Dim ZoneFNO As Short
        Dim k As Short
        Dim STR As String

        ret = 0
        On Error GoTo ERR
        AppMain.GBLDebugTrace.ZZEnt("DeleteVRoom")

        RoomRec.Initialize()
        ZoneRec.Initialize()

        '-------------- 室リード------------------------------------
        STR = gblAce.GBL_WorkingDirectory & ".ROM"
        FNO = CShort(FILOPEN.FileOpenMan(STR, "RAND_RW", typAcr.RoomConditionRecLength))
        If FNO < 0 Then
            ret = -1
            GoTo EXT
        End If

        RoomRec.ROOM.Kai = ""
        RoomRec.ROOM.Kigou = ""
        RoomRec.ROOM.Meisyou = ""
        ' The record is read by the index entry's RecNo and the file closed at once, because it is
        ' reopened for writing at the end.
        FileGet(FNO, RoomRec, a_RMDINDEX(nowrec).RecNo)
        FileClose(FNO)
        FNO = 0

        '計算データを削除する
        errstat = FILVCL.DELVCL(RoomRec.VRM.KeisanID)
        If errstat < 0 Then
            ret = -3
            GoTo EXT
        End If

        '系統の風量と室数を更新する
        STR = gblAce.GBL_WorkingDirectory & ".VKT"
        ' The system file is opened for writing with the in-memory record size of a_VKT(0).
        FNO = CShort(FILOPEN.FileOpenMan(STR, "RAND_W", Len(a_VKT(0))))
        If FNO < 0 Then
            ret = -1
            GoTo EXT
        End If

        ' Example: a system with volume 500 and 2 rooms, losing a room with EXKettei 200, becomes
        ' 300 and 1. With 1 room it reaches 0 and the system is cleared to ID -1 with asterisk
        ' placeholders.
        If RoomRec.VRM.EXKeitouID > 0 Then
            VktNo = a_VKTINDEX(RoomRec.VRM.EXKeitouID)
            a_VKT(VktNo).Fuuryou = a_VKT(VktNo).Fuuryou - RoomRec.VRM.EXKettei
            a_VKT(VktNo).RoomNum = a_VKT(VktNo).RoomNum - 1
            If a_VKT(VktNo).RoomNum = 0 Then
                a_VKT(VktNo).ID = -1
                a_VKT(VktNo).Syubetu = 0
                a_VKT(VktNo).Kigou = "**********"
                a_VKT(VktNo).Meisyou = "********************"
                a_VKT(VktNo).Fuuryou = 0
            End If
            ' setDataForFilePut is called before each system and room-record write in this class;
            ' the record goes back to its own RecNo slot.
            a_VKT(VktNo).setDataForFilePut()
            FilePut(FNO, a_VKT(VktNo), a_VKT(VktNo).RecNo)
        End If

        If RoomRec.VRM.SAKeitouID > 0 Then
            VktNo = a_VKTINDEX(RoomRec.VRM.SAKeitouID)
            a_VKT(VktNo).Fuuryou = a_VKT(VktNo).Fuuryou - RoomRec.VRM.SAKettei
            a_VKT(VktNo).RoomNum = a_VKT(VktNo).RoomNum - 1
            If a_VKT(VktNo).RoomNum = 0 Then
                a_VKT(VktNo).ID = -1
                a_VKT(VktNo).Syubetu = 0
                a_VKT(VktNo).Kigou = "**********"
                a_VKT(VktNo).Meisyou = "********************"
                a_VKT(VktNo).Fuuryou = 0
            End If
            a_VKT(VktNo).setDataForFilePut()
            FilePut(FNO, a_VKT(VktNo), a_VKT(VktNo).RecNo)
        End If

        FileClose(FNO)
        FNO = 0

        'インデックスを更新する
        If RoomRec.Cond = 2 Then
            a_RMDINDEX(nowrec).Cond = 253
            a_RMDINDEX(nowrec).EXID = 0
            a_RMDINDEX(nowrec).SAID = 0
            a_RMDINDEX(nowrec).Kai = "XX"
            a_RMDINDEX(nowrec).Kigou = "XXXXXX"
        ElseIf RoomRec.Cond = 3 Then
            a_RMDINDEX(nowrec).Cond = 255
            a_RMDINDEX(nowrec).EXID = 0
            a_RMDINDEX(nowrec).SAID = 0
            a_RMDINDEX(nowrec).Kai = RoomRec.ROOM.Kai
            a_RMDINDEX(nowrec).Kigou = RoomRec.ROOM.Kigou
        End If

        ' A Cond 2 room record is marked -1. A Cond 3 record goes back to Cond 1 with every VRM
        ' field zeroed and, when FukaKouryo is 1, its zone selection flags cleared.
        If RoomRec.Cond = 2 Then
            RoomRec.Cond = -1
        ElseIf RoomRec.Cond = 3 Then
            If RoomRec.VRM.FukaKouryo = 1 Then
                STR = gblAce.GBL_WorkingDirectory & ".ZON"
                ZoneFNO = CShort(FILOPEN.FileOpenMan(STR, "RAND_RW", typAcz.RoomZoneRecLength))
                If ZoneFNO < 0 Then
                    ret = -1
                    GoTo EXT
                End If

                ' A ZoneRecNo of 0 or less has no zone record; the file is still opened and
                ' closed, and ResetMResultFlag still runs.
                If RoomRec.ZoneRecNo > 0 Then
                    FileGet(ZoneFNO, ZoneRec, RoomRec.ZoneRecNo)
                    ' Clears SenteiFlag(0) to SenteiFlag(4) and SenteiFlagGU, then writes the zone
                    ' record back in place.
                    For k = 0 To 4
                        ZoneRec.SenteiFlag(k) = 0
                    Next k
                    ZoneRec.SenteiFlagGU = 0
                    FilePut(ZoneFNO, ZoneRec, RoomRec.ZoneRecNo)
                End If
                FileClose(ZoneFNO)

                AceUMA.ResetMResultFlag(RoomRec, False)
            End If

            RoomRec.Cond = 1
            RoomRec.VRM.Syubetu = 0
            RoomRec.VRM.KeisanNo = 0
            RoomRec.VRM.KeisanID = 0
            RoomRec.VRM.EXKeitouID = 0
            RoomRec.VRM.EXKeisan = 0
            RoomRec.VRM.EXKettei = 0
            RoomRec.VRM.SAKeitouID = 0
            RoomRec.VRM.SAKeisan = 0
            RoomRec.VRM.SAKettei = 0
            RoomRec.VRM.Kaisu = 0
        End If

        '-------------- 室ライト------------------------------------
        STR = gblAce.GBL_WorkingDirectory & ".ROM"
        ' The updated room record is written back over the same record number it was read from.
        FNO = CShort(FILOPEN.FileOpenMan(STR, "RAND_W", typAcr.RoomConditionRecLength))
        If FNO < 0 Then
            ret = -1
        Else
            RoomRec.setDataForFilePut()
            FilePut(FNO, RoomRec, a_RMDINDEX(nowrec).RecNo)
        End If

EXT:
        If FNO > 0 Then FileClose(FNO)
        DeleteVRoom = ret
        AppMain.GBLDebugTrace.ZZExit("DeleteVRoom " + CStr(ret))
        Exit Function

ERR:
        ret = -2
        Err.Description = FILOPEN.FileErrorMessage(Err.Number, "作業用ファイル ROM または VKT")
        Err.Raise(Err.Number, Err.Source, Err.Description)
        DeleteVRoom = ret
    End Function

    ''' <summary>
    ''' Public entry for other forms; when ret is True it re-applies enabledControl(True) so the
    ''' buttons follow the current row count, and when False it changes nothing.
    ''' </summary>
    Public Sub EndChildForm(ByRef ret As Boolean)
        On Error GoTo ERR
        AppMain.GBLDebugTrace.ZZEnt("EndChildForm")

        If ret Then
            Call enabledControl(True)
        End If

        AppMain.GBLDebugTrace.ZZExit("EndChildForm")
        Exit Sub

ERR:
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Sub

    ''' <summary>
    ''' Public refresh: rebuilds the system and room indexes, refills the grid, replays the last
    ''' header sort, and selects the row for the record stored under "REC=" in the VSL file. If no
    ''' row matches, the previous nowrec is kept, or 1 when it is not positive. Negative index
    ''' statuses end the refresh early.
    ''' </summary>
    Public Sub SetRoom()
        Dim VentErrStat As Short
        Dim w_Point As Integer
        Dim GroupID As Short
        Dim Index As Short
        Dim STR As String
        Dim w_VSL As String
        Dim w_KRnow As Short
        Dim w_Left As Integer
        Dim ret As Short

        On Error GoTo ERR

        AppMain.GBLDebugTrace.ZZEnt("EndChildForm")

        VentErrStat = AceVSub3.MakeIndex_VentKeitou(gblACVind.GBL_VKT, gblACVind.GBL_NUMVKT, gblACVind.GBL_VKTINDEX)

        If VentErrStat < 0 Then
            ret = VentErrStat
            GoTo EXT

        End If

        VentErrStat = AceVSub3.MakeIndex_VentRoom(CShort(0), NewRoom, gblACVind.GBL_NUMRMD, gblACVind.GBL_RMDINDEX, gblACVind.GBL_VKTINDEX)

        If VentErrStat < 0 Then
            ret = VentErrStat
            GoTo EXT
        End If

        TABLEMAX = gblACVind.GBL_NUMRMD + 1

        ReadHEYA(gblACVind.GBL_NUMRMD, gblACVind.GBL_RMDINDEX, gblACVind.GBL_VKTINDEX, gblACVind.GBL_VKT, VentErrStat)

        ' bakcol is set to -1 before the replay so that _ClickEvent sees a different column and
        ' keeps the current direction instead of flipping it; _ClickEvent then stores the column
        ' in bakcol again.
        If bakcol > 0 Then
            w_Point = bakcol
            '無条件にソートする。
            bakcol = -1

            ' The click is replayed on the last sorted column with the column-header flag set.
            Call spdKSelRoom_CellClick(spdKSelRoom, New FarPoint.Win.Spread.CellClickEventArgs(New FarPoint.Win.Spread.SpreadView(spdKSelRoom), 0, w_Point - 1, 0, 0, MouseButtons.Left, True, False))
        End If

        ' -1 marks "no record found", a value that never appears in column 13.
        GroupID = -1
        STR = gblAce.GBL_WorkingDirectory & ".VSL"

        If ExistFile_.ExistFile(STR, vbNormal + vbArchive) Then
            'VSLが存在 RECナンバー読み込み
            VentErrStat = FILVSL.ReadVSL(w_VSL) '"REC=" & RECナンバー 読み込み

            ' The record number follows the 4-character prefix; for example "REC=12" gives 12,
            ' which is then looked up by RecNo to get an index position.
            If Strings.Left(w_VSL, 4) = "REC=" Then '正しく収得できた
                w_KRnow = CShort(Mid(w_VSL, 5))
                For Index = 1 To gblACVind.GBL_NUMRMD
                    If gblACVind.GBL_RMDINDEX(Index).RecNo = w_KRnow Then
                        GroupID = Index
                        Exit For
                    End If
                Next Index
            Else
            End If

        End If

        'VSL ファイル内 保存されていたレコードＮｏを使って nowrec に代入
        For Index = 1 To spdKSelRoom_Sheet1.RowCount
            ' Rows may be sorted, so the grid is searched for the row whose column 13 holds the
            ' position instead of using the position as a row number.
            If GroupID = CShort(spdKSelRoom_Sheet1.Cells(Index - 1, 13).Text) Then
                nowrec = Index
                Exit For
            End If
        Next

        If nowrec <= 0 Then
            nowrec = 1
        End If

        ' The active cell and a full-row selection are set on the chosen row.
        spdKSelRoom_Sheet1.SetActiveCell(nowrec - 1, 0)
        spdKSelRoom_Sheet1.AddSelection(nowrec - 1, 0, 1, spdKSelRoom_Sheet1.ColumnCount)


        ' w_Left keeps its default of 0 here, so the view scrolls to the first column.
        spdKSelRoom.SetViewportLeftColumn(0, w_Left)


        spdKSelRoom.Visible = True



EXT:
        AppMain.GBLDebugTrace.ZZExit("EndChildForm")
        Exit Sub

ERR:
        Err.Raise(Err.Number, Err.Source, Err.Description)

    End Sub


    Private Sub cmdCLOSE_Click(eventSender As Object, eventArgs As EventArgs) Handles cmdCLOSE.Click
        ' System totals are recomputed from the room file with the MDI parent disabled, and then
        ' the form closes and focus returns to frmACE's cmdKanki button.
        My.Forms.frmACE.MDIEnabled = False
        Call ResumeKeitou()
        My.Forms.frmACE.MDIEnabled = True
        Me.Close()
        My.Forms.frmACE.cmdKanki.Focus()
    End Sub

    ''' <summary>
    ''' Rebuilds ".VKT" from the room records. For each system record it counts rooms with Cond
    ''' above 0 whose exhaust or supply system ID matches, and sums the matching decided volumes.
    ''' The result goes to ".tmp" at the same record number. Systems without rooms, or with a type
    ''' other than 1 or 2, become a -1 placeholder. ".tmp" then replaces ".VKT". Any error jumps to
    ''' EXT without reporting, leaving whatever files exist at that moment.
    ''' </summary>
    Private Sub ResumeKeitou()

        Dim VKT As typAcv.VktRec
        Dim VKTWORK As typAcv.VktRec
        Dim ROOM As typAcr.RoomConditionRec
        Dim FNOVKT As Short
        Dim FNOVKTWORK As Short
        Dim FNOROOM As Short
        Dim DirVKT As String
        Dim DirTMP As String
        Dim DirROOM As String
        Dim RoomCount As Integer
        Dim SumFuuryou As Integer
        Dim Count As Integer
        Dim i As Short
        Dim j As Short

        On Error GoTo ERR

        DirVKT = gblAce.GBL_WorkingDirectory & ".VKT"
        DirTMP = gblAce.GBL_WorkingDirectory & ".tmp"
        DirROOM = gblAce.GBL_WorkingDirectory & ".ROM"

        FNOVKT = CShort(FILOPEN.FileOpenMan(DirVKT, "RAND_R", Len(VKT)))

        ' If the system file cannot be opened, nothing is touched.
        If FNOVKT <= 0 Then
            Exit Sub
        End If

        ' A leftover ".tmp" is deleted first so the rebuilt file contains only records written in
        ' this pass.
        If Dir(DirTMP, vbNormal) <> "" Then
            Kill(DirTMP)
        End If

        FNOVKTWORK = CShort(FILOPEN.FileOpenMan(DirTMP, "RAND_RW", Len(VKT)))

        Count = 0
        ROOM.Initialize()

        FNOROOM = CShort(FILOPEN.FileOpenMan(DirROOM, "RAND_R", typAcr.RoomConditionRecLength))

        ' Record counts come from the file length divided by the record length; every room record
        ' is read again for each system.
        For i = 1 To LOF(FNOVKT) / Len(VKT)

            VKT.Kigou = ""
            VKT.Meisyou = ""
            FileGet(FNOVKT, VKT, i)

            RoomCount = 0
            SumFuuryou = 0

            For j = 1 To LOF(FNOROOM) / typAcr.RoomConditionRecLength
                ROOM.ROOM.Kigou = ""
                ROOM.ROOM.Meisyou = ""
                FileGet(FNOROOM, ROOM, j)

                ' Example: system ID 3 used as exhaust by one room with 100 and as supply by
                ' another with 50 ends with 2 rooms and volume 150; a room using it for both sides
                ' counts twice.
                If ROOM.Cond > 0 Then
                    If ROOM.VRM.EXKeitouID = VKT.ID Then
                        RoomCount = RoomCount + 1
                        SumFuuryou = SumFuuryou + ROOM.VRM.EXKettei
                    End If

                    If ROOM.VRM.SAKeitouID = VKT.ID Then
                        RoomCount = RoomCount + 1
                        SumFuuryou = SumFuuryou + ROOM.VRM.SAKettei
                    End If
                End If

            Next j

            VKT.RoomNum = RoomCount
            VKT.Fuuryou = SumFuuryou

            ' Count advances once per input record, so each system keeps its record number in the
            ' rebuilt file.
            Count = Count + 1
            If VKT.RoomNum > 0 And (VKT.Syubetu = 1 Or VKT.Syubetu = 2) Then
                VKT.setDataForFilePut()
                FilePut(FNOVKTWORK, VKT, Count)
            Else
                VKTWORK.ID = -1
                VKTWORK.Syubetu = -1
                VKTWORK.Kigou = ""
                VKTWORK.Meisyou = ""
                VKTWORK.Fuuryou = -1
                VKTWORK.RoomNum = -1
                VKTWORK.RecNo = Count
                VKTWORK.setDataForFilePut()
                FilePut(FNOVKTWORK, VKTWORK, Count)
            End If
        Next i

        ' Closing with no argument closes all files opened through FileOpen, which must happen
        ' before the original file can be deleted and the temporary one renamed.
        FileClose()
        Kill(DirVKT)
        Rename(DirTMP, DirVKT)

EXT:
        On Error GoTo 0

        Exit Sub

ERR:
        Resume EXT

    End Sub

    ''' <summary>
    ''' Deletes the calculation of the selected room after confirmation, and only for index entries
    ''' with Cond 1. After DeleteVRoom the indexes are rebuilt, the grid row is removed without a
    ''' full refill, the remaining rows' column 13 is renumbered, and the document is marked
    ''' modified. Errors are traced, and the form and MDI parent re-enabled, without rethrowing.
    ''' </summary>
    Private Sub cmdDELETE_Click(eventSender As Object, eventArgs As EventArgs) Handles cmdDELETE.Click
        Dim w_Input As Short
        Dim i As Short
        Dim j As Short
        Dim W_TXT As String
        Dim Buff As String
        Dim w_KRnow As Short
        Dim GroupID As Short

        On Error GoTo ERR
        AppMain.GBLDebugTrace.ZZStart("frmKSelRoom:cmdDELETE_Click")
        Dim RecNo As Integer

        Dim w_SelRow As FarPoint.Win.Spread.Model.CellRange

        Me.Enabled = False

        w_SelRow = spdKSelRoom_Sheet1.GetSelection(0)
        ' Column 13 gives the index position; RecNo here is the grid row number, kept for
        ' RemoveRows.
        nowrec = CShort(spdKSelRoom_Sheet1.Cells(w_SelRow.Row, 13).Text)
        RecNo = w_SelRow.Row

        '機能：削除するか聞いている。
        If gblACVind.GBL_RMDINDEX(nowrec).Cond = 1 Then

            Buff = spdKSelRoom_Sheet1.Cells(w_SelRow.Row, 3).Text
            W_TXT = "室記号「" & Buff & "」"
            Buff = spdKSelRoom_Sheet1.Cells(w_SelRow.Row, 4).Text
            W_TXT = W_TXT & " 室名称「" & Buff & "」"
            W_TXT = W_TXT + vbCr + "を削除していいですか？"

            ' DefaultButton2 makes Cancel the default choice.
            w_Input = CShort(MsgBox(W_TXT, MsgBoxStyle.OkCancel Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, "換気量計算の室削除"))
        Else
            GoTo EXT
        End If

        If w_Input = MsgBoxResult.Ok Then
            FrmActivateFlag = 0
            My.Forms.frmACE.MDIEnabled = False

            w_KRnow = DeleteVRoom(nowrec, gblACVind.GBL_RMDINDEX, gblACVind.GBL_NUMRMD, gblACVind.GBL_VKT, gblACVind.GBL_NUMVKT, gblACVind.GBL_VKTINDEX)
            ' The rebuilt room index may shift positions, which is why column 13 of every
            ' remaining row is recomputed below.
            i = AceVSub3.MakeIndex_VentKeitou(gblACVind.GBL_VKT, gblACVind.GBL_NUMVKT, gblACVind.GBL_VKTINDEX)

            ' 一覧より該当レコードを削除して
            ' 開いた隙間を前に移動する

            i = AceVSub3.MakeIndex_VentRoom(CShort(0), NewRoom, gblACVind.GBL_NUMRMD, gblACVind.GBL_RMDINDEX, gblACVind.GBL_VKTINDEX)


            spdKSelRoom.SuspendLayout()
            spdKSelRoom_Sheet1.RemoveRows(RecNo, 1)

            ' Each row's record number in column 14 is looked up in the new index; for example a
            ' row holding record 42 gets column 13 set to the j where GBL_RMDINDEX(j).RecNo is 42,
            ' formatted to 4 characters.
            For i = 1 To spdKSelRoom_Sheet1.RowCount
                nowrec = CShort(spdKSelRoom_Sheet1.Cells(i - 1, 14).Text)
                For j = 1 To gblACVind.GBL_NUMRMD
                    If gblACVind.GBL_RMDINDEX(j).RecNo = nowrec Then
                        '2012/10/16 Add Start
                        spdKSelRoom_Sheet1.Cells(i - 1, 13).Text = Strf_.strform(j, 4, 0)
                        '2012/10/16 Add End
                        Exit For
                    End If
                Next j
            Next i
            spdKSelRoom.ResumeLayout()
            TABLEMAX = gblACVind.GBL_NUMRMD + 1

            GroupID = -1
            AppMain.GBL_Appli.GetActiveDocument.ModifiedFlag = True

            Call enabledControl(True)

            ' When no selection survives the removal, the last row is selected so the edit buttons
            ' still have a target.
            With spdKSelRoom_Sheet1
                If .RowCount > 0 Then
                    w_SelRow = .GetSelection(0)
                    If w_SelRow Is Nothing Then
                        .ClearSelection()
                        .ActiveRowIndex = .RowCount - 1
                        .AddSelection(.RowCount - 1, 0, 1, .ColumnCount - 1)
                    End If

                End If

            End With

            My.Forms.frmACE.MDIEnabled = True
            FrmActivateFlag = 1

        End If

EXT:
        ' Reached after cancel and for rows that are not Cond 1 as well, so the form is always
        ' re-enabled on a normal exit.
        Me.Enabled = True
        Exit Sub

ERR:
        Call AppMain.GBLDebugTrace.TraceBack()
        Me.Enabled = True
        My.Forms.frmACE.MDIEnabled = True
    End Sub


    ''' <summary>
    ''' Lets the user pick a room converted from MECH and, if one was confirmed, opens it for
    ''' editing at its index position.
    ''' </summary>
    Private Sub cmdInMech_Click(eventSender As Object, eventArgs As EventArgs) Handles cmdInMech.Click

        Dim i As Short
        Dim SelectNo As Short
        Dim LastCond As Short

        On Error GoTo ERR

        AppMain.GBLDebugTrace.ZZStart("frmKSelRoom:cmdInMech_Click")

        i = SelectMechRoom(gblACVind.GBL_RMDINDEX, SelectNo, LastCond)

        If LastCond = 1 Then
            i = EditRoom(SelectNo)
        End If

EXT:
        Exit Sub

ERR:
        Call AppMain.GBLDebugTrace.TraceBack()

    End Sub


    Private Sub cmdItiran_Click(eventSender As Object, eventArgs As EventArgs) Handles cmdItiran.Click
        Dim Count As Short

        On Error GoTo ERR

        AppMain.GBLDebugTrace.ZZStart("frmKSelRoom:cmdItiran_Click")

        ' Shows the system list modally; the returned value is not used.
        Count = DispKeitou(gblACVind.GBL_VKT, gblACVind.GBL_NUMVKT, gblACVind.GBL_VKTINDEX)

EXT:
        Exit Sub

ERR:
        Call AppMain.GBLDebugTrace.TraceBack()


    End Sub

    ''' <summary>
    ''' Opens an empty room for input unless 200 new rooms already exist. The search starts at
    ''' TABLEMAX and skips Cond 255 entries; for example with GBL_NUMRMD = 10 and entries 11 and 12
    ''' at 255, nowrec becomes 13.
    ''' </summary>
    Private Sub cmdNEW_Click(eventSender As Object, eventArgs As EventArgs) Handles cmdNEW.Click
        Dim i As Short

        On Error GoTo ERR
        AppMain.GBLDebugTrace.ZZStart("frmKSelRoom:cmdNEW_Click")


        If NewRoom >= 200 Then
            MsgBox("換気量計算で新たに作成できる室は" + CShort(200).ToString("0") + "室までです。",
                   MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "換気量計算　新規室入力")
        Else
            ' TEMPのインデックスは一覧の一覧の最後尾に作成されていると仮定しているため
            ' さらにその次を新規として呼び出している（結果なしの室(255)は空きではないので飛ばす）
            nowrec = TABLEMAX
            Do While gblACVind.GBL_RMDINDEX(nowrec).Cond = 255
                nowrec = nowrec + 1
            Loop
            i = EditRoom(nowrec)
        End If
EXT:
        Exit Sub

ERR:
        Call AppMain.GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' Opens the selected row's room for editing; with no selection the error is only traced.
    ''' </summary>
    Private Sub cmdOK_Click(eventSender As Object, eventArgs As EventArgs) Handles cmdOK.Click
        Dim i As Short
        Dim w_SelRow As FarPoint.Win.Spread.Model.CellRange


        On Error GoTo ERR
        AppMain.GBLDebugTrace.ZZStart("frmKSelRoom:cmdOK_Click")

        w_SelRow = spdKSelRoom_Sheet1.GetSelection(0)
        nowrec = CShort(spdKSelRoom_Sheet1.Cells(w_SelRow.Row, 13).Text)
        i = EditRoom(nowrec)

        Exit Sub

ERR:
        Call AppMain.GBLDebugTrace.TraceBack()

    End Sub

    ''' <summary>
    ''' Same swap to frmKInpRoom as EditRoom, but the selected position is stored under "CPYNOW=",
    ''' so the input form receives a room to copy; the 200-room limit of cmdNEW applies here too.
    ''' </summary>
    Private Sub cmdCOPY_Click(eventSender As Object, eventArgs As EventArgs) Handles cmdCOPY.Click
        Dim i As Short
        Dim w_SelRow As CellRange

        On Error GoTo ERR

        AppMain.GBLDebugTrace.ZZStart("frmKSelRoom:cmdCOPY_Click")
        My.Forms.frmACE.MDIEnabled = False

        w_SelRow = spdKSelRoom_Sheet1.GetSelection(0)
        nowrec = CShort(spdKSelRoom_Sheet1.Cells(w_SelRow.Row, 13).Text)

        If NewRoom >= 200 Then
            MsgBox("換気量計算で新たに作成できる室は" + CShort(200).ToString("0") + "室までです。",
                   MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "換気量計算　コピー")
        Else
            i = FILVSL.WriteVSL("CPYNOW=", nowrec)

            Me.Hide()

            My.Forms.frmKInpRoom.FormLoad()
            My.Forms.frmKInpRoom.Show()
            My.Forms.frmKInpRoom.Activate_Renamed()
        End If

        My.Forms.frmACE.MDIEnabled = True
EXT:
        Exit Sub

ERR:
        Call AppMain.GBLDebugTrace.TraceBack()

    End Sub

    ''' <summary>
    ''' Public step run after FormLoad: loads and shows the list, enables the buttons, lays out the
    ''' form, and focuses the grid. DoEvents lets pending messages run before the hidden grid is
    ''' made visible.
    ''' </summary>
    Public Sub Activate_Renamed()

        Dim i As Short

        On Error GoTo ERR
        AppMain.GBLDebugTrace.ZZStart("frmKSelRoom:Init")


        i = KankiSubMain()

        Call enabledControl(True)
        Call Resize_Renamed()

        Call System.Windows.Forms.Application.DoEvents()
        spdKSelRoom.Visible = True

        My.Forms.frmACE.MDIEnabled = True


        '処理概略：一覧表示なので、フォーカスをグリッドに移す。
        spdKSelRoom.Focus()

        FrmActivateFlag = 1

EXT:
        Exit Sub

ERR:
        Call AppMain.GBLDebugTrace.TraceBack()


    End Sub

    ''' <summary>
    ''' Rebuilds the system index and then the room index, picks the starting position from the
    ''' "REC=" record in the VSL file (1 by default), fills the grid and selects that row. Returns a
    ''' negative status from the index builders or from ReadVSL, and skips the grid fill in that
    ''' case.
    ''' </summary>
    Private Function KankiSubMain() As Short
        Dim ret As Short
        Dim VentErrStat As Short
        Dim Index As Short
        Dim STR As String
        Dim w_VSL As String
        Dim w_KRnow As Short

        ret = 0
        On Error GoTo ERR
        AppMain.GBLDebugTrace.ZZEnt("KankiSubMain")

        VentErrStat = AceVSub3.MakeIndex_VentKeitou(gblACVind.GBL_VKT, gblACVind.GBL_NUMVKT, gblACVind.GBL_VKTINDEX)

        If VentErrStat < 0 Then
            ret = VentErrStat
            GoTo EXT

        End If

        VentErrStat = AceVSub3.MakeIndex_VentRoom(CShort(0), NewRoom, gblACVind.GBL_NUMRMD, gblACVind.GBL_RMDINDEX, gblACVind.GBL_VKTINDEX)

        If VentErrStat < 0 Then
            ret = VentErrStat
            GoTo EXT

        End If

        '一部分初期設定を行う（一行目を設定する）
        nowrec = 1

        STR = gblAce.GBL_WorkingDirectory & ".VSL"
        If ExistFile_.ExistFile(STR, vbNormal + vbArchive) Then
            'VSLが存在 RECナンバー読み込み
            VentErrStat = FILVSL.ReadVSL(w_VSL) '"REC=" & RECナンバー 読み込み
            If VentErrStat < 0 Then
                ret = VentErrStat
                GoTo EXT
            End If

            If Strings.Left(w_VSL, 4) = "REC=" Then '正しく収得できた
                w_KRnow = CShort(Mid(w_VSL, 5))
                'VSL ファイル内 保存されていたレコードＮｏを使って nowrec に代入
                For Index = 1 To gblACVind.GBL_NUMRMD
                    If gblACVind.GBL_RMDINDEX(Index).RecNo = w_KRnow Then
                        nowrec = Index
                        Exit For
                    End If
                Next Index
            Else
            End If

        End If

        ' TABLEMAX is one past the last index entry, the position from which cmdNEW looks for a
        ' free record for a new room.
        TABLEMAX = gblACVind.GBL_NUMRMD + 1


        ReadHEYA(gblACVind.GBL_NUMRMD, gblACVind.GBL_RMDINDEX, gblACVind.GBL_VKTINDEX, gblACVind.GBL_VKT, VentErrStat)

        ' The grid is freshly filled and unsorted here, so row nowrec − 1 holds index position
        ' nowrec.
        spdKSelRoom_Sheet1.SetActiveCell(nowrec - 1, 0)
        spdKSelRoom_Sheet1.AddSelection(nowrec - 1, 0, 1, spdKSelRoom_Sheet1.ColumnCount)

        spdKSelRoom.ShowRow(0, nowrec - 1, VerticalPosition.Nearest)

EXT:
        KankiSubMain = ret

        AppMain.GBLDebugTrace.ZZExit("KankiSubMain " + CStr(ret))
        Exit Function

ERR:
        Err.Raise(Err.Number, Err.Source, Err.Description)
        KankiSubMain = ret
    End Function

    Private Sub frmKSelRoom_FormClosing(eventSender As Object, eventArgs As FormClosingEventArgs) Handles Me.FormClosing

        ' Cancel is copied and written back unchanged, so closing is never cancelled here.
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As CloseReason = eventArgs.CloseReason


        PVT_frmMain = Nothing

        My.Forms.frmACE.EndChildForm()
        eventArgs.Cancel = Cancel

        ' Restores the frmACE state that FormLoad changed through Enabled_NO_OVERWRITE.
        My.Forms.frmACE.Enabled_OK_OVERWRITE()
        My.Forms.frmACE.cmdKanki.Focus()

    End Sub


    ''' <summary>
    ''' Header clicks sort the grid; other clicks only scroll the row into view. col is the 1-based
    ''' column (0 for the top-left corner). The cases map display columns to key columns: the system
    ''' columns use hidden keys 15 and 16 plus the floor key 17, floor uses 17, symbol uses 3 and
    ''' 17, the calculation name uses 18, and the numeric columns sort on themselves. The name
    ''' column and the hidden columns do nothing. After sorting, the previously selected room is
    ''' found again through column 13.
    ''' </summary>
    Private Sub _ClickEvent(eventSender As Object, eventArgs As FarPoint.Win.Spread.CellClickEventArgs)

        Dim col As Long
        Dim row As Long
        Dim JCol As Integer
        Dim JLoop As Short
        Dim SortKey() As FarPoint.Win.Spread.SortInfo

        ReDim SortKey(2)

        col = eventArgs.Column + 1
        row = eventArgs.Row
        On Error GoTo ERR
        Call AppMain.GBLDebugTrace.ZZStart("frmKSelRoom:spdKSelRoom_Click")

        ' Sorting needs rows; a header click on an empty grid only scrolls.
        If eventArgs.ColumnHeader And spdKSelRoom_Sheet1.RowCount > 0 Then

            If eventArgs.RowHeader And eventArgs.ColumnHeader Then
                col = 0 '左上が押されたら全て昇順
            End If
            ' Example: the first click on a column leaves its flag at -1, a second click on the
            ' same column sets 0, and a third sets -1 again.
            If col = bakcol Then
                If sortflag(col) = -1 Then
                    sortflag(col) = 0
                Else
                    sortflag(col) = -1
                End If
            End If

            Dim w_CellRange As FarPoint.Win.Spread.Model.CellRange

            w_CellRange = spdKSelRoom_Sheet1.GetSelection(0)
            ' The selected room's index position is saved before sorting so it can be reselected
            ' afterwards.
            nowrec = CShort(spdKSelRoom_Sheet1.Cells(w_CellRange.Row, 13).Text)

            Select Case col
                Case 0 '全ソート
                    ' The corner click sorts once by the floor key and symbol, then prepares the
                    ' system and floor keys for the common sort below.
                    PVT_SpreadSort.SpreadSortkeySet(17, sortflag(col) <> 0)
                    PVT_SpreadSort.SpreadSortkeySet(3, sortflag(col) <> 0)
                    spdKSelRoom.SuspendLayout()
                    PVT_SpreadSort.SpreadSort()
                    PVT_SpreadSort.SpreadSortkeySet(15, sortflag(col) <> 0)
                    PVT_SpreadSort.SpreadSortkeySet(16, sortflag(col) <> 0)
                    PVT_SpreadSort.SpreadSortkeySet(17, sortflag(col) <> 0)
                Case 1
                    PVT_SpreadSort.SpreadSortkeySet(15, sortflag(col) <> 0)
                    PVT_SpreadSort.SpreadSortkeySet(17, sortflag(3) <> 0)
                Case 2
                    PVT_SpreadSort.SpreadSortkeySet(16, sortflag(col) <> 0)
                    PVT_SpreadSort.SpreadSortkeySet(17, sortflag(3) <> 0)
                Case 3
                    PVT_SpreadSort.SpreadSortkeySet(17, sortflag(col) <> 0)
                Case 4
                    PVT_SpreadSort.SpreadSortkeySet(3, sortflag(col) <> 0)
                    PVT_SpreadSort.SpreadSortkeySet(17, sortflag(3) <> 0)
                Case 6 To 9, 11 To 13
                    PVT_SpreadSort.SpreadSortkeySet(CShort(col - 1), sortflag(col) <> 0)
                Case 10
                    PVT_SpreadSort.SpreadSortkeySet(18, sortflag(col) <> 0)
                Case Else
                    Exit Sub
            End Select
            spdKSelRoom.SuspendLayout()
            PVT_SpreadSort.SpreadSort()
            JCol = spdKSelRoom.GetViewportLeftColumn(0)
            For JLoop = 1 To spdKSelRoom_Sheet1.RowCount
                If nowrec = CShort(spdKSelRoom_Sheet1.Cells(JLoop - 1, 13).Text) Then
                    ' The found row is selected in column 14 only, and the horizontal scroll saved
                    ' before the search is restored.
                    spdKSelRoom_Sheet1.SetActiveCell(JLoop - 1, 14)
                    spdKSelRoom_Sheet1.AddSelection(JLoop - 1, 14, 1, 1)

                    spdKSelRoom.SetViewportLeftColumn(0, JCol)

                    Exit For
                End If
            Next JLoop
            spdKSelRoom.ResumeLayout()

            ' Remembered for direction toggling and for the replay in SetRoom.
            bakcol = col
            spdKSelRoom.ShowRow(0, JLoop - 1, VerticalPosition.Nearest)
        Else
            spdKSelRoom.ShowRow(0, eventArgs.Row, VerticalPosition.Nearest)
        End If
EXT:

        Exit Sub
ERR:
        Call AppMain.GBLDebugTrace.TraceBack()

    End Sub

    ''' <summary>
    ''' A double-click outside the header edits the room of the selected row, read from column 13.
    ''' </summary>
    Private Sub spdKSelRoom_CellDoubleClick(sender As Object, eventArgs As FarPoint.Win.Spread.CellClickEventArgs) Handles spdKSelRoom.CellDoubleClick
        Dim row As Long
        Dim i As Short

        row = eventArgs.Row
        On Error GoTo ERR
        Call AppMain.GBLDebugTrace.ZZStart("frmKSelRoom:spdKSelRoom_DblClick")

        If Not eventArgs.ColumnHeader Then
            Dim w_SelRowD As FarPoint.Win.Spread.Model.CellRange

            w_SelRowD = spdKSelRoom_Sheet1.GetSelection(0)
            nowrec = CShort(spdKSelRoom_Sheet1.Cells(w_SelRowD.Row, 13).Text)

            i = EditRoom(nowrec)

        End If

EXT:

        Exit Sub

ERR:
        Call AppMain.GBLDebugTrace.TraceBack()
    End Sub

    Private Sub spdKSelRoom_KeyPress(sender As Object, eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles spdKSelRoom.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        Dim w_SelRow As FarPoint.Win.Spread.Model.CellRange

        w_SelRow = spdKSelRoom_Sheet1.GetSelection(0)


        ' Enter (13) acts like the edit button when a row is selected.
        If KeyAscii = 13 AndAlso w_SelRow IsNot Nothing AndAlso w_SelRow.Row >= 0 Then cmdOK_Click(cmdOK, New System.EventArgs())
    End Sub

    ''' <summary>
    ''' A right-click on a cell that is already selected keeps the current selection; otherwise the
    ''' clicked row becomes the only, fully selected row.
    ''' </summary>
    Private Sub _RightClick(eventSender As Object, eventArgs As FarPoint.Win.Spread.CellClickEventArgs)

        Dim row As Long


        row = eventArgs.Row

        On Error GoTo ERR
        AppMain.GBLDebugTrace.ZZStart("frmKSelRoom: spdKSelRoom_RightClick ")

        If eventArgs.Button = MouseButtons.Right Then
            If spdKSelRoom_Sheet1.RowCount > 0 Then

                '右クリックメニュー
                If spdKSelRoom_Sheet1.IsSelected(eventArgs.Row, eventArgs.Column) Then
                    ' 該当行ですでに右クリックされていたら何もしない
                    Exit Sub
                End If
                spdKSelRoom_Sheet1.ClearSelection()
                spdKSelRoom_Sheet1.SetActiveCell(row, 0)

                spdKSelRoom_Sheet1.AddSelection(row, 0, 1, spdKSelRoom_Sheet1.ColumnCount)

            End If
        End If
EXT:


        Exit Sub

ERR:
        Call AppMain.GBLDebugTrace.TraceBack()

    End Sub

    Private Sub spdKSelRoom_CellClick(EventSender As System.Object, EventArgs As FarPoint.Win.Spread.CellClickEventArgs) Handles spdKSelRoom.CellClick

        AppMain.GBLDebugTrace.ZZEnt("spdKSelRoom_CellClick")

        ' Clicks are ignored while a cell is being edited; right-clicks go to _RightClick and all
        ' others to _ClickEvent.
        If Not spdKSelRoom.EditMode Then
            If EventArgs.Button = MouseButtons.Right Then
                Call _RightClick(EventSender, EventArgs)
            Else
                Call _ClickEvent(EventSender, EventArgs)
            End If
        End If

        AppMain.GBLDebugTrace.ZZExit("spdKSelRoom_CellClick")

    End Sub
    ''' <summary>
    ''' The six popup items run the same handlers as the new, edit, copy, delete, MECH and list
    ''' buttons, chosen by the sender's identity.
    ''' </summary>
    Private Sub PopupKSelRoom_Edit_Click(sender As Object, e As EventArgs) Handles PopupKSelRoom_Edit0.Click,
        PopupKSelRoom_Edit1.Click, PopupKSelRoom_Edit2.Click, PopupKSelRoom_Edit3.Click,
        PopupKSelRoom_Edit4.Click, PopupKSelRoom_Edit5.Click

        If sender Is PopupKSelRoom_Edit0 Then
            Call cmdNEW_Click(cmdNEW, New System.EventArgs())
        ElseIf sender Is PopupKSelRoom_Edit1 Then
            Call cmdOK_Click(cmdOK, New System.EventArgs())
        ElseIf sender Is PopupKSelRoom_Edit2 Then
            Call cmdCOPY_Click(cmdCOPY, New System.EventArgs())
        ElseIf sender Is PopupKSelRoom_Edit3 Then
            Call cmdDELETE_Click(cmdDELETE, New System.EventArgs())
        ElseIf sender Is PopupKSelRoom_Edit4 Then
            Call cmdInMech_Click(cmdInMech, New System.EventArgs())
        ElseIf sender Is PopupKSelRoom_Edit5 Then
            Call cmdItiran_Click(cmdItiran, New System.EventArgs())
        End If

    End Sub

    ''' <summary>
    ''' CR LF in the header text splits these six headers into a label line and a unit line.
    ''' </summary>
    Private Sub setSPDHeaderMultiLine()
        'システム設定サイズで設定する
        spdKSelRoom_Sheet1.ColumnHeader.Cells(0, 5).Text = "排気風量" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[m3/h]"
        spdKSelRoom_Sheet1.ColumnHeader.Cells(0, 6).Text = "給気風量" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[m3/h]"
        spdKSelRoom_Sheet1.ColumnHeader.Cells(0, 8).Text = "換気" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "種類"
        spdKSelRoom_Sheet1.ColumnHeader.Cells(0, 10).Text = "面積" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[㎡]"
        spdKSelRoom_Sheet1.ColumnHeader.Cells(0, 11).Text = "天井" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[m]"
        spdKSelRoom_Sheet1.ColumnHeader.Cells(0, 12).Text = "容積" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[m3]"

    End Sub

    ''' <summary>
    ''' Prepares the form before Activate_Renamed and must run first, because it creates the sort
    ''' helper that _ClickEvent uses. DPI scaling is applied only once per form instance. Buttons
    ''' are disabled and the grid is hidden until data is loaded. Every sort flag starts at -1 and
    ''' bakcol at -1, so the first header click does not flip a direction.
    ''' </summary>
    Public Sub FormLoad()

        On Error GoTo ERR
        AppMain.GBLDebugTrace.ZZStart("frmKSelRoom:Form_Load")

        If Not PVTDPIResize Then
            DPIUtil.AllResizeByDPI(Me, True)
            PVTDPIResize = True
        End If

        'Init Var
        FrmActivateFlag = 0
        PVT_frmMain = AppMain.GBL_Appli.GetMainForm

        Call enabledControl(False)
        spdKSelRoom.Visible = False 'setvisible

        For i As Short = 0 To 13
            'Sort用フラグ初期化
            sortflag(i) = -1
        Next i
        bakcol = -1

        cmdInMech.Visible = True

        Call AppUtilForDotNet.setSPDDefaultCursor(spdKSelRoom)
        PVT_SpreadSort = New SpreadSortClass(spdKSelRoom_Sheet1, True)
        Call setSPDHeaderMultiLine()

        Call AppUtilForDotNet.spdInitFor5_0J(Me, Me.Name)
        AppMain.GBLDebugTrace.ZZExit("frmKSelRoom:Form_Load")

        ' Paired with Enabled_OK_OVERWRITE in FormClosing.
        My.Forms.frmACE.Enabled_NO_OVERWRITE()

        Exit Sub

ERR:
        Call AppMain.GBLDebugTrace.TraceBack()
        AppMain.GBLDebugTrace.ZZExit("frmKSelRoom:Form_Load")

    End Sub

End Class
