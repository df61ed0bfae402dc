' Lets the user choose which rooms of the current air-conditioning system (gblAce.GBL_KEITOU) are
' printed, plus optional outdoor-unit and GUnit output. FormLoad takes the earlier print flags
' from frmMSelKeito, and Activate_Renamed then reads the system's rooms from the working .ROM file
' into gblAce.GBL_SELROOM and fills the grid. Rooms whose equipment selection is complete are
' marked "済" and can be selected. Select, cancel, double-click and select-all change SelFlag in
' GBL_SELROOM together with the grid's mark column. cmdOK copies the flags back by file record
' number and hands them to frmMSelKeito, and closing the form shows that form again.
Imports System.Runtime.InteropServices
Imports FarPoint.Win.Spread
Friend Class frmMSelPrnRoom
    Inherits System.Windows.Forms.Form

	''' <summary>
	''' Stays 0 until Activate_Renamed has loaded the rooms once, so later activations don't reread
	''' the file. FormLoad resets it to 0, and FormClosed clears the grid only when it is 1.
	''' </summary>
	Dim FrmActivateFlag As Short
	Private PVT_Itype As Short
	Private NoRm As Short
	Private NoRow As Short

	''' <summary>
	''' Sort direction for each header column, indexed by the 1-based column number that
	''' spdTitle_CellClick computes. FormLoad sets every entry to True.
	''' </summary>
	Dim sortflag(13) As Boolean
	''' <summary>
	''' Last header column that was sorted. It starts at -1, so the first click on any header sorts
	''' without flipping that column's direction.
	''' </summary>
	Dim bakcol As Integer

    '''印刷選択用現在のシート内容保存配列←frmMSelKeito
	Dim SelFlag_PrnRoom(1200) As Byte


	'-------------------------------------------------------------------------------
	' 定数宣言
	'-------------------------------------------------------------------------------
    '''機器表の列番号（固定項目としている箇所も含む）
	Private Const PVT_SEL_ROOM_NO As Short = 0
	Private Const PVT_SEL_ROOM_KAI As Short = 1
	Private Const PVT_SEL_ROOM_KIGO As Short = 2
	Private Const PVT_SEL_ROOM_NAME As Short = 3
	Private Const PVT_SEL_ROOM_MEN As Short = 4
	''' <summary>
	''' Column 4 (MEN) is overwritten with "済" when the room's selection is complete, and the select
	''' routines allow a row only when that cell is non-blank. Column 5 (SELT) holds "○" for rooms
	''' chosen for printing, and cmdOK counts those rows.
	''' </summary>
	Private Const PVT_SEL_ROOM_SELT As Short = 5
	Private Const PVT_SEL_ROOM_PRNT As Short = 6

    '''配列に格納するデータの列
    Private Const PVT_SEL_ROOM_M As Short = 11
    ''' <summary>
    ''' Column 11 holds each row's index into gblAce.GBL_SELROOM. Every handler reads that column
    ''' rather than using the row number, so the link survives header sorts that reorder rows.
    ''' </summary>
    Private Const PVT_SEL_ROOM_N As Short = 12

	'---------------------------------------------------------------------------
    ' メンバー変数定義 
	'---------------------------------------------------------------------------

    Private ROOMDATA As typAcr.RoomConditionRec '室データ
    ''' <summary>
    ''' Filled per grid row by GetRoom. PutDispPrnRoomData reads its zone flags to decide whether
    ''' the room is fully selected.
    ''' </summary>
    Private ROOMZONE As typAcz.RoomZoneRec 'ゾーンデータ
    Private FCUDATA(5) As typAcf.FCUConditionRec 'ファンコイルデータ
    Private ACTDATA As typAcu.ACUInformRec '室外機データ
    Private ACPDATA(5) As typAcp.ACPInformRec 'ＰＡＣデータ
    Private ACPMDATA(5) As typAcp.ACPMInformRec 'マルチPACデータ
    Private IsInitializing As Boolean

    ''' <summary>
    ''' Created in FormLoad on spdMRoom_Sheet1, so FormLoad must run before ReadSelRoomData and the
    ''' header-click sorting use it.
    ''' </summary>
    Private PVT_SpreadSort As SpreadSortClass
    ''' <summary>
    ''' Ensures AllResizeByDPI scales the controls only once, even if FormLoad runs again on the
    ''' same instance.
    ''' </summary>
    Private PVTDPIResize As Boolean = False

    <DllImport("user32.dll", EntryPoint:="GetWindowLongW", CharSet:=CharSet.Auto)>
    Public Shared Function GetWindowLongW(ByVal hWnd As IntPtr, ByVal nIndex As Integer) As Integer
    End Function

    <DllImport("user32.dll", EntryPoint:="SetWindowLongW", CharSet:=CharSet.Auto)>
    Public Shared Function SetWindowLongW(ByVal hWnd As IntPtr, ByVal nIndex As Integer, ByVal dwNewLong As Integer) As Integer
    End Function

    ''' <summary>
    ''' Strips the caption bits from the window style as the window is created, so the form shows no
    ''' title bar. Every message, WM_CREATE included, is still passed to the base WndProc
    ''' afterwards.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        Select Case m.Msg
            Case 1 'WM_CREATE
                'ウィンドウスタイルからタイトルバー(WS_CAPTION)を外す
                Dim style As UInteger = CUInt(GetWindowLongW(Me.Handle, -16))
                ' The mask clears only the caption bits and keeps all other style bits as they
                ' were.
                SetWindowLongW(Me.Handle, -16, CInt(style And &HFFFFFFFFFF3FFFFFUL))
        End Select
        MyBase.WndProc(m)
    End Sub

    Private Sub frmMSelPrnRoom_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
        On Error GoTo ErrorHandler
        Call GBLDebugTrace.ZZStart("frmMSelPrnRoom:Form_Resize")

        ' Resize fires while the designer code is still setting up the controls; this guard
        ' prevents layout on controls that are not ready yet.
        If Me.IsInitializing Then
            Exit Sub
        End If
        Resize_Renamed()

        Exit Sub

ErrorHandler:
        GBLDebugTrace.TraceBack()
    End Sub

    Public Property itype() As Short
        Get
            itype = PVT_Itype
        End Get
        Set(ByVal Value As Short)
            PVT_Itype = Value
        End Set
    End Property


    Private Sub chkOut_CheckStateChanged(ByVal EventSender As System.Object, ByVal EventArgs As System.EventArgs) Handles chkOut.CheckStateChanged
        On Error GoTo ErrorHandler
        Call GBLDebugTrace.ZZStart("frmMSelKeito:chkOut_Click")

        ' Outdoor-unit output can only be ticked when MultiFlag is non-zero. Otherwise a warning
        ' is shown and the box is unticked again, which fires this handler once more with the box
        ' unchecked.
        If (chkOut.CheckState = 1) And (gblAce.GBL_KEITOU.MultiFlag = 0) Then
            MsgBox("空調機選定済でないため印刷できません。", 48, "印刷系統の選択")
            chkOut.CheckState = CheckState.Unchecked
        End If

        Exit Sub

ErrorHandler:
        GBLDebugTrace.TraceBack()

    End Sub

    Private Sub chkGUnit_CheckStateChanged(ByVal EventSender As System.Object, ByVal EventArgs As System.EventArgs) Handles chkGUnit.CheckStateChanged
        On Error GoTo ErrorHandler
        Call GBLDebugTrace.ZZStart("chkGUnit_CheckStateChanged")

        ' GUnit output is refused only when the system has a GUnit according to gblIsMPacGUnitK
        ' and its GUnit selection flag is still 0.
        If (chkGUnit.CheckState = 1) And (typAck.gblIsMPacGUnitK(gblAce.GBL_KEITOU) And (gblAce.GBL_KEITOU.SenteiFlagGU = 0)) Then
            MsgBox("空調機選定済でないため印刷できません。", 48, "印刷系統の選択")
            chkGUnit.CheckState = CheckState.Unchecked
        End If

        Exit Sub

ErrorHandler:
        GBLDebugTrace.TraceBack()

    End Sub


    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        Dim InnerSelectNum As Short
        Dim IsRoomSelect As Boolean
        Dim IsUnitSelect, IsGUnitSelect As Boolean
        Dim SelRowIndex As Short
        Dim strNo As String
        Dim selroomn As Short
        Dim SelRoomNumb As Short

        IsRoomSelect = False
        '印刷フラグを更新する
        For InnerSelectNum = 1 To spdMRoom_Sheet1.RowCount
            selroomn = CType(spdMRoom_Sheet1.Cells(InnerSelectNum - 1, PVT_SEL_ROOM_M).Text, Short)
            SelFlag_PrnRoom(gblAce.GBL_SELROOM(selroomn).RecNo) = gblAce.GBL_SELROOM(selroomn).SelFlag
            If (gblAce.GBL_SELROOM(selroomn).SelFlag = 1) Then
                IsRoomSelect = True
            End If
        Next InnerSelectNum

        '機器のチェック状況を取得
        If (gblAce.GBL_KEITOU.Syukei Mod 100 = 5) Then
            If (chkOut.CheckState <> 0) Then
                IsUnitSelect = True
                IsRoomSelect = True
            Else
                IsUnitSelect = False
            End If
            If (chkGUnit.CheckState <> 0) Then
                IsGUnitSelect = True
                IsRoomSelect = True
            Else
                IsGUnitSelect = False
            End If
        Else
            IsUnitSelect = True
            IsGUnitSelect = False
        End If

        '印刷する室数をカウントする
        SelRoomNumb = 0
        ' The room count comes from the "○" marks in column 5, not from the SelFlag values
        ' gathered above.
        For SelRowIndex = 1 To spdMRoom_Sheet1.RowCount
            strNo = spdMRoom_Sheet1.Cells(SelRowIndex - 1, PVT_SEL_ROOM_SELT).Text
            If (Trim(strNo) <> "") Then
                SelRoomNumb = SelRoomNumb + 1
            End If
        Next SelRowIndex
        ' The results go back through frmMSelKeito before Close. FormClosed then shows that form
        ' again.
        frmMSelKeito.Set_SelFlag_PrnRoom(SelFlag_PrnRoom, IsRoomSelect, IsUnitSelect, SelRoomNumb, IsGUnitSelect)

        Me.Close()

    End Sub

    Private Sub cmdPrnSel_Click(ByVal EventSender As System.Object, ByVal EventArgs As System.EventArgs) Handles cmdPrnSel.Click
        On Error GoTo ErrorHandler
        Call GBLDebugTrace.ZZStart("frmMSelKeito:cmdPrnSel_Click")

        ' The MDI frame is disabled while rows are processed and re-enabled on the error path too.
        ' PrnSelectKEITOU also re-enables it itself before returning.
        frmACE.MDIEnabled = False
        PrnSelectKEITOU() '系統選択（印刷）

        frmACE.MDIEnabled = True

        Exit Sub

ErrorHandler:
        GBLDebugTrace.TraceBack()
        frmACE.MDIEnabled = True
    End Sub

    Private Sub cmdPrnDel_Click(ByVal EventSender As System.Object, ByVal EventArgs As System.EventArgs) Handles cmdPrnDel.Click
        On Error GoTo ErrorHandler
        Call GBLDebugTrace.ZZStart("frmMSelKeito:cmdPrnDel_Click")

        frmACE.MDIEnabled = False
        Call PrnCancelKEITOU() '系統選択解除（印刷）
        frmACE.MDIEnabled = True

        Exit Sub

ErrorHandler:
        GBLDebugTrace.TraceBack()
        frmACE.MDIEnabled = True
    End Sub

    ''' <summary>
    ''' Marks every row inside all current grid selections for printing. Rows whose column 4 is
    ''' blank (selection not complete) are refused with one message box each. Afterwards it focuses
    ''' the grid and re-selects the whole active row.
    ''' </summary>
    Private Sub PrnSelectKEITOU()
        Call GBLDebugTrace.ZZEnt("PrnSelectKEITOU")
        Dim SelCount As Short
        Dim SelRowIndex As Short
        Dim SelRowA, selroomn As Short
        Dim Aroomm, Aroomnam, strNo As String
        Dim strM As String
        Dim SelectRoom() As FarPoint.Win.Spread.Model.CellRange

        If (spdMRoom_Sheet1.RowCount > 0) Then
            '選択範囲を取得する
            SelectRoom = spdMRoom_Sheet1.GetSelections()
            'グリッドの選択領域数-1回ループする
            For SelCount = 1 To spdMRoom_Sheet1.SelectionCount
                '選択された行、列から行、指定された列の個数-1回ループする
                For SelRowIndex = 0 To SelectRoom(SelCount - 1).RowCount - 1
                    '行番号を取得する
                    selroomn = CType(spdMRoom_Sheet1.Cells(SelectRoom(SelCount - 1).Row + SelRowIndex, PVT_SEL_ROOM_M).Text, Short)
                    strNo = spdMRoom_Sheet1.Cells(SelectRoom(SelCount - 1).Row + SelRowIndex, PVT_SEL_ROOM_MEN).Text
                    If Trim(strNo) <> "" Then
                        '選択状態の時
                        gblAce.GBL_SELROOM(selroomn).SelFlag = 1
                        spdMRoom_Sheet1.Cells(SelectRoom(SelCount - 1).Row + SelRowIndex, PVT_SEL_ROOM_SELT).Text = "○"
                    Else
                        Aroomm = spdMRoom_Sheet1.Cells(SelectRoom(SelCount - 1).Row + SelRowIndex, PVT_SEL_ROOM_KAI).Text
                        Aroomnam = spdMRoom_Sheet1.Cells(SelectRoom(SelCount - 1).Row + SelRowIndex, PVT_SEL_ROOM_KIGO).Text
                        strM = "選択された室「" & Trim(Aroomm) & " " & Trim(Aroomnam) & "」は空調機選定済でないため印刷できません。"
                        MsgBox(strM, 48, "印刷系統の選択")
                    End If
                Next SelRowIndex
            Next SelCount

            frmACE.MDIEnabled = True
            spdMRoom.Focus()

            spdMRoom_Sheet1.AddSelection(spdMRoom_Sheet1.ActiveRowIndex, 0, 1, spdMRoom_Sheet1.ColumnCount)

        Else
            MsgBox("系統がありませんので、印刷はできません。", 48, "印刷系統の選択")
        End If
        Call GBLDebugTrace.ZZExit("PrnSelectKEITOU")
    End Sub

    ''' <summary>
    ''' Clears the print flag and the "○" mark for every row in all current selections, with no
    ''' completeness check. It ends by focusing the grid and selecting the first cell of the active
    ''' row.
    ''' </summary>
    Private Sub PrnCancelKEITOU()
        Call GBLDebugTrace.ZZEnt("PrnCancelKEITOU")
        Dim SelRowIndex As Short
        Dim selroomn, SelCount As Short
        Dim SelectRoom() As FarPoint.Win.Spread.Model.CellRange

        '選択範囲を取得する
        SelectRoom = spdMRoom_Sheet1.GetSelections()

        'グリッドの選択領域数-1回ループする
        For SelCount = 1 To spdMRoom_Sheet1.SelectionCount
            '選択された行、列から行、指定された列の個数-1回ループする
            For SelRowIndex = 0 To SelectRoom(SelCount - 1).RowCount - 1
                selroomn = CType(spdMRoom_Sheet1.Cells(SelectRoom(SelCount - 1).Row + SelRowIndex, PVT_SEL_ROOM_M).Text, Short)
                gblAce.GBL_SELROOM(selroomn).SelFlag = 0
                ' Only the mark cell of each row is removed from the selection; the rest of the
                ' selection range stays as it was.
                spdMRoom_Sheet1.RemoveSelection(SelectRoom(SelCount - 1).Row + SelRowIndex, PVT_SEL_ROOM_SELT, 1, 1)
                spdMRoom_Sheet1.Cells(SelectRoom(SelCount - 1).Row + SelRowIndex, PVT_SEL_ROOM_SELT).Text = "　"
            Next SelRowIndex
        Next SelCount
        frmACE.MDIEnabled = True
        spdMRoom.Focus()
        spdMRoom_Sheet1.AddSelection(spdMRoom_Sheet1.ActiveRowIndex, 0, 1, 1)
        Call GBLDebugTrace.ZZExit("PrnCancelKEITOU")
    End Sub


    ''' <summary>
    ''' Gives the header grid the system control colour, right-aligns column 4 of the list and cuts
    ''' the list to one row. ReadSelRoomData later sets the real row count.
    ''' </summary>
    Private Sub Init_spdMRoom()
        Call GBLDebugTrace.ZZEnt("Init_spdMRoom")

        spdTitle.SuspendLayout()
        spdTitle_Sheet1.Cells(0, 0, spdTitle_Sheet1.RowCount - 1, spdTitle_Sheet1.ColumnCount - 1).BackColor = System.Drawing.SystemColors.Control
        spdMRoom_Sheet1.Cells(0, 4, spdMRoom_Sheet1.RowCount - 1, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        spdTitle.ResumeLayout()
        spdMRoom_Sheet1.RowCount = 1

        Call GBLDebugTrace.ZZExit("Init_spdMRoom")
    End Sub

    '---------------------------------------------------------------------------
    '   機能:   データベースから系統リストを取得する関数
    ' 　引数:   SelRoom()　       －IN OUT    :選択室リスト                
    '           Num               －IN OUT    :    
    '   戻値:   0                 －    　    :正常終了                              
    '           -1                －    　    :ファイルが見つからない 
    '---------------------------------------------------------------------------
    Private Function ReadSelRoomData(ByRef selr() As typAcselrom.SelRoomRec, ByRef Num As Short) As Short
        Dim ret As Short
        Dim RetSelRoom As Short
        Dim KeiRec As Short
        Dim i, N As Short
        Dim j As Short
        Dim stmp As String
        Dim rrec As typAcr.RoomConditionRec
        Dim SR As typAcselrom.SelRoomRec

        On Error GoTo ErrorExit
        Call GBLDebugTrace.ZZEnt("ReadSelRoomData")
        '初期化
        rrec.Initialize()

        stmp = gblAce.GBL_WorkingDirectory & ".ROM"
        KeiRec = FILOPEN.FileOpenMan(stmp, "RAND_RW", typAcr.RoomConditionRecLength)

        If KeiRec < 0 Then
            ret = -1
            GoTo ExitProc
        End If

        ' The record count is the file length divided by the fixed record length. FileGet below
        ' reads records by 1-based position.
        N = LOF(KeiRec) / typAcr.RoomConditionRecLength

        RetSelRoom = 0
        For i = 1 To N
            '初期化
            rrec.ROOM.Kai = ""
            rrec.ROOM.Kigou = ""
            rrec.ROOM.Meisyou = ""
            FileGet(KeiRec, rrec, i)

            '室データ選択
            SR.DiscrimNo = 0
            SR.DiscrimNoM = 0
            SR.SelFlag = 0
            SR.ACFlag = 0
            SR.SelFlagM = 0
            SR.ACFlagM = 0

            If rrec.ACN.DiscrimNo = gblAce.GBL_KEITOU.DiscrimNo Then
                '室が指定の系統に所属しているか判定
                If rrec.Cond = 1 Or rrec.Cond = 3 Then '室設定されている場合もチェックするように
                    SR.ROOMS = rrec.ROOM.Kai
                    SR.ROOMM = rrec.ROOM.Kigou
                    SR.ROOM = rrec.ROOM.Meisyou
                    SR.ROOMA = rrec.ROOM.MENSEKI
                    SR.RecNo = i
                    ' The print flag starts from the value kept for this record number.
                    ' PutDispPrnRoomData then overwrites SelFlag from the room's selection state
                    ' when the row is drawn.
                    SR.SelFlag = SelFlag_PrnRoom(SR.RecNo)
                    SR.ACFlag = 0
                    SR.SelFlagM = 0
                    SR.ACFlagM = 0
                    RetSelRoom = RetSelRoom + 1
                    gblAce.GBL_SELROOM(RetSelRoom) = SR
                    gblAce.GBL_SELROOM(RetSelRoom).DiscrimNo = gblAce.GBL_KEITOU.DiscrimNo
                End If
            End If
        Next i
        FileClose(KeiRec)
        KeiRec = 0

        Num = RetSelRoom
        '抽出された室を表示 
        spdMRoom.SuspendLayout()
        spdMRoom_Sheet1.RowCount = Num
        ' Rows are drawn in GBL_SELROOM order before sorting. Each row carries its own index in
        ' column 11, so the sort that follows keeps the link.
        For j = 1 To Num
            Call PutDispPrnRoomData(j, j)
        Next j

        ' The default order uses column 10 and then the floor column, each in the direction stored
        ' for that column.
        PVT_SpreadSort.SpreadSortkeySet(10, sortflag(10))
        PVT_SpreadSort.SpreadSortkeySet(PVT_SEL_ROOM_KAI, sortflag(PVT_SEL_ROOM_KAI))
        PVT_SpreadSort.SpreadSort()
        spdMRoom_Sheet1.SetActiveCell(0, 0)
        spdMRoom_Sheet1.AddSelection(0, 0, 1, 1)
        spdMRoom.ResumeLayout()

        ret = 0

ExitProc:
        ReadSelRoomData = ret
        Call GBLDebugTrace.ZZExit("ReadSelRoomData " & ret)
        Exit Function

ErrorExit:
        ret = -2
        Err.Description = FileErrorMessage(Err.Number, "作業用ファイル ZON または ROM")
        If KeiRec > 0 Then FileClose(KeiRec)
        Err.Raise(Err.Number, Err.Source, Err.Description)
    End Function

    ''' <summary>
    ''' Pastes the display text for GBL_SELROOM(nowrec) into grid row nowrow-1, loads the room's
    ''' record, then decides whether its equipment selection is complete. Complete rooms get "済" and
    ''' "○" and SelFlag 1; any other room gets blank cells and SelFlag 0. Both indexes are 1-based.
    ''' </summary>
    Private Sub PutDispPrnRoomData(ByRef nowrec As Short, ByRef nowrow As Short)
        Call GBLDebugTrace.ZZEnt("PutDispPrnRoomData")
        Dim stmp1 As String
        Dim stm2, stm3 As String
        Dim ret, i As Short
        '室データ設定
        stmp1 = SelRoomSub.GetMDispRoomData(0, nowrec)
        Call setSPDClip(spdMRoom_Sheet1, nowrow - 1, 0, 1, spdMRoom_Sheet1.ColumnCount, stmp1)
        stm2 = spdMRoom_Sheet1.Cells(nowrow - 1, 4).Text
        stm3 = spdMRoom_Sheet1.Cells(nowrow - 1, 5).Text
        spdMRoom_Sheet1.Cells(nowrow - 1, 4).Text = stm3
        spdMRoom_Sheet1.Cells(nowrow - 1, 5).Text = stm2
        '   結果表項目の設定
        Call GetRoom(nowrec)
        ret = 0
        '   結果表項目の設定
        i = 0
        ' Checks the five zone slots 0 to 4. A slot makes the room incomplete when it is in use
        ' (DirectNo not -1), its selection flag is 0 and ChkSanteiTaishou counts it. For example,
        ' slot 2 with DirectNo 3, SenteiFlag 0 and a True check gives ret = 1, and the loop stops
        ' early.
        Do
            If ROOMZONE.Zone(i).DirectNo <> -1 And ROOMZONE.SenteiFlag(i) = 0 And ChkSanteiTaishou(ROOMZONE.Zone(i)) Then
                ret = 1 : Exit Do
            End If
            i = i + 1
            If i > 4 Then Exit Do
        Loop

        ' For a system with a GUnit, an unselected GUnit on a room that ChkSanteiTaishouGUR counts
        ' also makes the room incomplete.
        If typAck.gblIsMPacGUnitR(gblAce.GBL_KEITOU, 2) And ROOMZONE.SenteiFlagGU = 0 And ChkSanteiTaishouGUR(ROOMDATA) Then
            ret = 1
        End If

        If ret = 0 Then
            spdMRoom_Sheet1.Cells(nowrow - 1, 4).Text = "済"
            spdMRoom_Sheet1.Cells(nowrow - 1, 5).Text = "○"
            gblAce.GBL_SELROOM(nowrec).SelFlag = 1
        Else
            spdMRoom_Sheet1.Cells(nowrow - 1, 4).Text = ""
            spdMRoom_Sheet1.Cells(nowrow - 1, 5).Text = ""
            gblAce.GBL_SELROOM(nowrec).SelFlag = 0
        End If

        Call GBLDebugTrace.ZZExit("PutDispPrnRoomData")
    End Sub


    ''' <summary>
    ''' Stretches the form over the MDI client area, with a floor of 594 by 357 scaled by DPI, and
    ''' centres Picture1 horizontally. It then sizes the list to show a whole number of rows.
    ''' Example: 200 units of space and 16-unit rows fit 12 rows; with only 5 rooms the grid becomes
    ''' 5 × 16 + 2 = 82 high.
    ''' </summary>
    Public Sub Resize_Renamed()
        If Me.IsInitializing Then
            Exit Sub
        End If

        If Me.WindowState <> System.Windows.Forms.FormWindowState.Minimized Then
            Me.SetBounds(0, 0, frmACE.GetMdiClient.ClientRectangle.Width, frmACE.GetMdiClient.ClientRectangle.Height)

            Dim Width1, Wid2, Dif1, Wid, wid0, Lef1, dmy, Hei, dif2, Top1 As Integer
            wid = Me.ClientRectangle.Width
            If wid < 594 * GBL_DPIFactorX Then
                wid = CInt(594 * GBL_DPIFactorX)
            End If
            Hei = Me.ClientRectangle.Height
            If Hei < 357 * GBL_DPIFactorY Then
                Hei = CInt(357 * GBL_DPIFactorY)
            End If
            Top1 = Picture1.Top
            Wid2 = Picture1.Width
            ' The height left under Picture1's top, minus an 8-unit margin, becomes the panel
            ' height. The margin is added back when the panel bounds are set.
            Hei = CInt(Hei - Top1 - (8 * GBL_DPIFactorY))
            Lef1 = CInt((wid - Wid2) / 2)
            If Lef1 < 0 Then Lef1 = 0

            Picture1.SetBounds(Lef1, Top1, Wid2, CInt(Hei + 8 * GBL_DPIFactorY))

            Hei = CInt(Hei - spdMRoom.Top - GBL_DPIFactorY)

            dmy = CInt(Int(Hei / spdMRoom_Sheet1.Rows(0).Height))

            If spdMRoom_Sheet1.RowCount < dmy Then dmy = spdMRoom_Sheet1.RowCount

            ' If the visible rows starting at the current top row would run past the last row, the
            ' view scrolls back so the last page fills the grid without empty space.
            If (dmy + spdMRoom.GetViewportTopRow(0)) > spdMRoom_Sheet1.RowCount Then
                spdMRoom.SetViewportTopRow(0, spdMRoom_Sheet1.RowCount - dmy)
            End If

            spdMRoom.SetBounds(spdMRoom.Left, spdMRoom.Top, spdMRoom.Width, spdMRoom_Sheet1.Rows(0).Height * dmy + 2)

            spdMRoom_Sheet1.SetMultipleRowHeights(0, dmy, CInt(16 * GBL_DPIFactorY))
        End If
        cmdCLOSE.Visible = True
    End Sub
    ''' <summary>
    ''' Performs the one-time load on first activation: it reads the rooms, selects the first cell,
    ''' lays the form out and shows both grids. FormLoad must have run first, because it sets
    ''' FrmActivateFlag and creates the sorter.
    ''' </summary>
    Public Sub Activate_Renamed()

        Dim ret As Short
        If FrmActivateFlag = 0 Then
            On Error GoTo ErrorHandler
            Call GBLDebugTrace.ZZStart("frmMSelRoom:Init")

            ret = ReadSelRoomData(gblAce.GBL_SELROOM, gblAce.GBL_SelRoomNum)

            spdMRoom_Sheet1.SetActiveCell(0, 0)
            spdMRoom_Sheet1.AddSelection(0, 0, 1, 1)

            Resize_Renamed()
            ' Pending paint and layout messages are processed before the grids are made visible,
            ' so they appear at their resized bounds.
            System.Windows.Forms.Application.DoEvents()
            spdTitle.Visible = True
            spdMRoom.Visible = True

            frmACE.MDIEnabled = True

            If gblAce.GBL_SelRoomNum > 0 Then
                spdMRoom.Focus()
            End If

            FrmActivateFlag = 1
        End If

        Exit Sub

ErrorHandler:
        GBLDebugTrace.TraceBack()


    End Sub

    Private Sub cmdCLOSE_Click(eventSender As Object, eventArgs As EventArgs) Handles cmdCLOSE.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Applies the same rule as PrnSelectKEITOU to every row, not just the selection. This version
    ''' also sets SelFlag to 0 on refused rows, and it names them by columns 2 and 3 rather than 1
    ''' and 2. One message box is shown for each refused row.
    ''' </summary>
    Private Sub cmdSelALL_Click(eventSender As Object, eventArgs As EventArgs) Handles cmdSelALL.Click
        Call GBLDebugTrace.ZZEnt("PrnSelectKEITOU")
        Dim SelRowIndex As Short
        Dim selroomn As Short
        Dim Aroomm, Aroomnam, strNo As String
        Dim strM As String

        If (spdMRoom_Sheet1.RowCount > 0) Then
            '全ての行に対して処理を繰り返す
            For SelRowIndex = 1 To spdMRoom_Sheet1.RowCount
                '行番号を取得する
                selroomn = CType(spdMRoom_Sheet1.Cells(SelRowIndex - 1, PVT_SEL_ROOM_M).Text, Short)
                strNo = spdMRoom_Sheet1.Cells(SelRowIndex - 1, PVT_SEL_ROOM_MEN).Text
                If Trim(strNo) <> "" Then
                    '選択状態の時
                    gblAce.GBL_SELROOM(selroomn).SelFlag = 1
                    spdMRoom_Sheet1.Cells(SelRowIndex - 1, PVT_SEL_ROOM_SELT).Text = "○"
                Else
                    gblAce.GBL_SELROOM(selroomn).SelFlag = 0
                    Aroomm = spdMRoom_Sheet1.Cells(SelRowIndex - 1, PVT_SEL_ROOM_KIGO).Text
                    Aroomnam = spdMRoom_Sheet1.Cells(SelRowIndex - 1, PVT_SEL_ROOM_NAME).Text
                    strM = "選択された室「" & Trim(Aroomm) & " " & Trim(Aroomnam) & "」は空調機選定済でないため印刷できません。"
                    MsgBox(strM, 48, "印刷系統の選択")
                End If
                spdMRoom_Sheet1.RemoveSelection(SelRowIndex - 1, PVT_SEL_ROOM_M, 1, 1)
            Next SelRowIndex
            frmACE.MDIEnabled = True
            spdMRoom.Focus()

            spdMRoom_Sheet1.AddSelection(spdMRoom_Sheet1.ActiveRowIndex, 0, 1, spdMRoom_Sheet1.ColumnCount)

        Else
            MsgBox("系統がありませんので、印刷はできません。", 48, "印刷系統の選択")
        End If
        Call GBLDebugTrace.ZZExit("PrnSelectKEITOU")
    End Sub

    ''' <summary>
    ''' Resets the working records and takes the stored flags and the two checkbox states from
    ''' frmMSelKeito. It sets the caption and checkbox visibility by system type, prepares the grids
    ''' and creates the sorter. It must run before Activate_Renamed.
    ''' </summary>
    Public Sub FormLoad()

        Dim InnerSelectNum As Short

        On Error GoTo ErrorHandler
        Call GBLDebugTrace.ZZStart("frmMSelRoom:Form_Load")

        If Not PVTDPIResize Then
            AllResizeByDPI(Me, False)
            PVTDPIResize = True 'DPI
        End If

        '変数の初期化
        Call ROOMDATA.Initialize()
        Call ROOMZONE.Initialize()
        For InnerSelectNum = 0 To 5
            Call ACPDATA(InnerSelectNum).Initialize()
        Next InnerSelectNum

        For InnerSelectNum = 0 To 5
            Call ACPMDATA(InnerSelectNum).Initialize()
        Next InnerSelectNum

        For InnerSelectNum = 0 To 5
            Call FCUDATA(InnerSelectNum).Initialize()
        Next InnerSelectNum

        FrmActivateFlag = 0

        Dim OUTOK As Boolean
        Dim IsSel As Boolean

        Call frmMSelKeito.Get_SelFlag_PrnRoom(SelFlag_PrnRoom, OUTOK, IsSel)

        chkGUnit.Visible = typAck.gblIsMPacGUnitK(gblAce.GBL_KEITOU)
        chkGUnit.CheckState = CheckState.Unchecked

        ' The GUnit box starts ticked only when frmMSelKeito reports a selection and this system's
        ' GUnit has been selected. Otherwise it stays unticked from the line above.
        If IsSel Then
            If typAck.gblIsMPacGUnitK(gblAce.GBL_KEITOU) And (gblAce.GBL_KEITOU.SenteiFlagGU = 1) Then
                Me.chkGUnit.CheckState = CheckState.Checked
            End If
        End If

        ' The outdoor-unit box is restored only when frmMSelKeito reports it was on and MultiFlag
        ' is non-zero, the same condition chkOut_CheckStateChanged enforces.
        If OUTOK Then
            If gblAce.GBL_KEITOU.MultiFlag = 0 Then
                Me.chkOut.CheckState = CheckState.Unchecked
            Else
                Me.chkOut.CheckState = CheckState.Checked
            End If
        Else
            Me.chkOut.CheckState = CheckState.Unchecked
        End If
        If gblAce.GBL_KEITOU.Syukei Mod 100 = 5 Then
            Me.Text = "マルチパッケージ形　印刷する室の選択"
            Me.chkOut.Visible = True
        Else
            Me.Text = "パッケージ形　印刷する室の選択"
            Me.chkOut.Visible = False
        End If

        Call Init_spdMRoom()

        stbHeading.Items(1).Text = gblAce.GBL_KEITOU.Kigou
        stbHeading.Items(3).Text = gblAce.GBL_KEITOU.Meisyou

        bakcol = -1
        For InnerSelectNum = 0 To 13
            sortflag(InnerSelectNum) = True
        Next InnerSelectNum

        spdMRoom.BringToFront()

        Call setSPDDefaultCursor(spdMRoom)
        Call setSPDDefaultCursor(spdTitle)

        PVT_SpreadSort = New SpreadSortClass(spdMRoom_Sheet1, True)

        Call spdInitFor5_0J(Me, Me.Name)

        Exit Sub
ErrorHandler:
        GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' After a load, the list is reset to 14 blank rows from column 1 at height 16 for the next
    ''' use. frmMSelKeito is always shown again, laid out and focused, so control returns to it.
    ''' </summary>
    Private Sub frmMSelPrnRoom_FormClosed(eventSender As Object, eventArgs As FormClosedEventArgs) Handles MyBase.FormClosed

        If FrmActivateFlag = 1 Then
            spdMRoom_Sheet1.RowCount = 14
            spdMRoom.SuspendLayout()
            spdMRoom_Sheet1.ClearRange(0, 1, spdMRoom_Sheet1.RowCount, spdMRoom_Sheet1.ColumnCount, True)
            spdMRoom_Sheet1.SetMultipleRowHeights(0, spdMRoom_Sheet1.RowCount, 16)
            spdMRoom.ResumeLayout()
        End If
        frmMSelKeito.Show()
        frmMSelKeito.Resize_Renamed()
        frmMSelKeito.spdMSelKeitou.Visible = True
        frmMSelKeito.spdMSelKeitou.Focus()
    End Sub

    ''' <summary>
    ''' The clicked row's flag decides the action: an unflagged row runs the select routine and a
    ''' flagged one runs the cancel routine. Either routine acts on all current selections, not only
    ''' the clicked row.
    ''' </summary>
    Private Sub spdMRoom_CellDoubleClick(ByVal EventSender As System.Object, ByVal EventArgs As FarPoint.Win.Spread.CellClickEventArgs) Handles spdMRoom.CellDoubleClick
        Dim SelRowIndex As Long
        Dim selroomn As Short

        SelRowIndex = EventArgs.Row + 1
        On Error GoTo ErrorHandler
        Call GBLDebugTrace.ZZStart("frmMSelKeito:spdMRoom_DblClick")

        If SelRowIndex >= 1 Then
            selroomn = CType(spdMRoom_Sheet1.Cells(SelRowIndex - 1, PVT_SEL_ROOM_M).Text, Short)

            If gblAce.GBL_SELROOM(selroomn).SelFlag = 0 Then
                Call PrnSelectKEITOU() '系統選択（印刷）
            Else
                Call PrnCancelKEITOU() '系統選択解除（印刷）
            End If
        End If

        Exit Sub

ErrorHandler:
        GBLDebugTrace.TraceBack()
        frmACE.MDIEnabled = True
    End Sub

    ''' <summary>
    ''' Col is the 1-based header column. Clicking the same header twice in a row flips its
    ''' direction, while a new header first sorts with its stored direction. Each handled column
    ''' sets its sort keys, and some add the floor column as a second key. Headers outside the
    ''' handled cases are ignored without sorting and leave bakcol unchanged.
    ''' </summary>
    Private Sub spdTitle_CellClick(ByVal EventSender As System.Object, ByVal EventArgs As FarPoint.Win.Spread.CellClickEventArgs) Handles spdTitle.CellClick
        Dim Col As Long

        Col = EventArgs.Column + 1
        On Error GoTo ErrorHandler
        Call GBLDebugTrace.ZZStart("frmMSelRoom:spdTitle_Click")

        If spdMRoom_Sheet1.RowCount = 0 Then

        Else
            If Col = bakcol Then
                If sortflag(Col) = True Then
                    sortflag(Col) = False
                Else
                    sortflag(Col) = True
                End If
            End If
            Select Case Col
                Case (16 - 15)
                    PVT_SpreadSort.SpreadSortkeySet(10, sortflag(Col))
                    PVT_SpreadSort.SpreadSortkeySet(PVT_SEL_ROOM_KAI, sortflag(Col))

                Case (17 - 15)
                    PVT_SpreadSort.SpreadSortkeySet(10, sortflag(Col))

                Case (18 - 15)
                    PVT_SpreadSort.SpreadSortkeySet(PVT_SEL_ROOM_KAI, sortflag(Col))
                    PVT_SpreadSort.SpreadSortkeySet(10, sortflag(PVT_SEL_ROOM_KAI))

                Case (20 - 15)
                    PVT_SpreadSort.SpreadSortkeySet(PVT_SEL_ROOM_NAME, sortflag(Col))
                    PVT_SpreadSort.SpreadSortkeySet(PVT_SEL_ROOM_KAI, sortflag(PVT_SEL_ROOM_NAME))

                Case (22 - 15)
                    ' Col is 7 here, so the key is grid column 5, the print-mark column.
                    PVT_SpreadSort.SpreadSortkeySet(Col - 2, sortflag(Col))
                    PVT_SpreadSort.SpreadSortkeySet(PVT_SEL_ROOM_KAI, sortflag(PVT_SEL_ROOM_NAME))

                Case Else
                    EventArgs.Cancel = True
                    Exit Sub

            End Select
            spdMRoom.SuspendLayout()
            PVT_SpreadSort.SpreadSort()
            spdMRoom.ResumeLayout()
            bakcol = Col
        End If
        ' The click is cancelled, so the header grid keeps no selection of its own.
        EventArgs.Cancel = True
        Exit Sub

ErrorHandler:
        GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' Loads the .ROM record of GBL_SELROOM(NoRm) into ROOMDATA and ROOMZONE through
    ''' SelRoomSub.RdWtRoom. A negative return skips straight to the exit trace, and nothing is
    ''' reported to the caller.
    ''' </summary>
    Private Sub GetRoom(ByRef NoRm As Short)

        Call GBLDebugTrace.ZZEnt("GetRoom")

        Dim err As Short
        Dim retRoom As Short
        Dim wFileNo As Short = Nothing

        err = 0
        retRoom = SelRoomSub.RdWtRoom(1, 11, wFileNo, gblAce.GBL_SELROOM(NoRm).RecNo, ROOMDATA, ROOMZONE)
        If retRoom < 0 Then
            err = retRoom
            GoTo ExitProc
        End If
ExitProc:
        Call GBLDebugTrace.ZZExit("GetRoom")
    End Sub

    Private Sub spdTitle_CellDoubleClick(ByVal EventSender As System.Object, ByVal EventArgs As FarPoint.Win.Spread.CellClickEventArgs) Handles spdTitle.CellDoubleClick
        EventArgs.Cancel = True
    End Sub

End Class
