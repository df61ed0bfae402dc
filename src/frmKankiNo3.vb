' A child form inside frmACE that works out a ventilation airflow from three values in wkKEISANREC
' (DAT8, DAT9, DAT10) and the room's MITSUDO and MENSEKI. FormLoad must run before
' Activate_Renamed. Activate_Renamed copies the shared room record and calculation record into
' working copies through KEISAN3. The Leave handlers edit only those working copies and rerun calc
' and Disp. Only cmdOK_Click writes the results back to GBL_EditVentRoom and GBL_CLREC(1) and
' reports to frmKInpRoom, while cancel reports without writing anything.
Partial Friend Class frmKankiNo3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Win32 calls that WndProc uses to read the window style and write it back.
    ''' </summary>
    Public Declare Auto Function GetWindowLongW Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal nIndex As Integer) As Integer
    Public Declare Auto Function SetWindowLongW Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal nIndex As Integer, ByVal dwNewLong As Integer) As Integer
    ''' <summary>
    ''' Zero until Activate_Renamed has loaded the records once; FormLoad resets it so the next
    ''' activation loads again.
    ''' </summary>
    Private FrmActivateFlag As Short
    ''' <summary>
    ''' Room record as taken from GBL_EditVentRoom; it receives the edited values only when OK is
    ''' pressed.
    ''' </summary>
    Private RoomRec_Renamed As typAcr.RoomConditionRec
    ''' <summary>
    ''' Working room record that the input handlers, calc and Disp change while the screen is open.
    ''' </summary>
    Private wkRoomRec As typAcr.RoomConditionRec
    ''' <summary>
    ''' Calculation record taken from GBL_CLREC(1) and written back there on OK; wkKEISANREC is its
    ''' working copy.
    ''' </summary>
    Private KEISANREC As typAcv.VclRec
    Private wkKEISANREC As typAcv.VclRec
    ''' <summary>
    ''' Set by KEISAN3 from RoomRec_Renamed.Cond: 0 for Cond 0 or 2, 1 for Cond 1 or 3. Any other
    ''' Cond leaves the previous value. cmdOK_Click uses it to choose how much of the working record
    ''' goes back.
    ''' </summary>
    Private MECH As Short
    ''' <summary>
    ''' Cached unit-label images, one per picUNIT box (indexes 0 to 5), built in FormLoad and
    ''' redrawn by picUNIT_Paint.
    ''' </summary>
    Private PVT_bmp1(5) As System.Drawing.Bitmap
    ''' <summary>
    ''' Cached "CO_2" label images for the three picCO2 boxes, drawn by picCO2_Paint.
    ''' </summary>
    Private PVT_bmp2(2) As System.Drawing.Bitmap
    ''' <summary>
    ''' True while InitializeComponent runs, so resize events raised during construction do not lay
    ''' out controls that are not ready yet.
    ''' </summary>
    Private IsInitializing As Boolean = True

    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()
        IsInitializing = False
        ' Makes the form an MDI child of frmACE and shows frmACE, so the form always opens inside
        ' that window.
        Me.MdiParent = frmACE
        frmACE.Show()
    End Sub

    ''' <summary>
    ''' On WM_CREATE the caption bit is cleared from the window style before default processing, so
    ''' the form is created without a title bar. Every other message goes straight to the base
    ''' handler.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)

        Const WM_CREATE As Int32 = 1
        Const GWL_STYLE As Integer = -16
        Const WS_CAPTION As Int32 = &HC00000

        Select Case m.Msg
            Case WM_CREATE
                ' ウィンドウ作成時にタイトルバーを取り除く
                Dim Style As UInt32 = GetWindowLongW(Me.Handle, GWL_STYLE)
                SetWindowLongW(Me.Handle, GWL_STYLE, Style And Not WS_CAPTION)
        End Select
        ' WndProcの規定処理の呼び出し
        MyBase.WndProc(m)
    End Sub

    ''' <summary>
    ''' Runs only after construction has finished. Errors are sent to GBLDebugTrace.TraceBack rather
    ''' than raised.
    ''' </summary>
    Private Sub frmKankiNo3_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
        '  '|Description  «Resize時の処理

        On Error GoTo ErrorHandler

        '-------------------------------------------------------------------------------
        ' トレース情報保存(ZZStart)
        ' モジュール/ルーチン名 = "frmKankiNo3:Form_Resize"
        '-------------------------------------------------------------------------------
        GBLDebugTrace.ZZStart("frmKankiNo3:Form_Resize")

        '-------------------------------------------------------------------------------
        '  初期化中は動作させない。
        '-------------------------------------------------------------------------------
        If IsInitializing = True Then
            Exit Sub
        End If

        '-------------------------------------------------------------------------------
        '  リサイズ処理
        '-------------------------------------------------------------------------------
        Resize_Renamed()

        Exit Sub
ErrorHandler:
        '-------------------------------------------------------------------------------
        ' トレース情報保存(TraceBack)
        ' モジュール/ルーチン名 = "frmKankiNo3:Form_Resize"
        '-------------------------------------------------------------------------------
        GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' Recomputes the airflow Res and, for the sides that Syubetu turns on, refreshes the computed
    ''' (Keisan) and chosen (Kettei) values in wkRoomRec. Syubetu 1 uses both sides, 2 only SA, and
    ''' 3 only EX.
    ''' </summary>
    Private Sub calc()
        Dim Res As Integer

        Dim X As Single
        Dim Fr As Single
        ' A zero or negative DAT9 - DAT10 gives Res = 0 instead of dividing by zero or giving a
        ' negative flow.
        If wkKEISANREC.DAT9 - wkKEISANREC.DAT10 <= 0 Then
            Res = 0
        Else
            ' Example: DAT8 0.02, DAT9 0.001 and DAT10 0.0004 give 0.02 / 0.0006 = 33.33. With
            ' MITSUDO 0.5 and MENSEKI 100 this becomes 33.33 × 50 ≈ 1666.7, which AROUND then
            ' rounds with factor 1.
            X = (wkKEISANREC.DAT8 / (wkKEISANREC.DAT9 - wkKEISANREC.DAT10)) * wkRoomRec.ACN.MITSUDO * wkRoomRec.ROOM.MENSEKI
            Fr = 1
            Res = CInt(Round.AROUND(X, Fr))
        End If

        ' Capped at the six digits the airflow fields show.
        If Res > 999999 Then Res = 999999

        '決定風量の適用
        If wkRoomRec.VRM.Syubetu = 1 Or wkRoomRec.VRM.Syubetu = 3 Then
            ' Kettei is reset only when it is still zero or the computed value has changed. A
            ' Kettei the user typed in txtV therefore survives a recalculation that gives the same
            ' Res.
            If wkRoomRec.VRM.EXKettei = 0 Or wkRoomRec.VRM.EXKeisan <> Res Then
                wkRoomRec.VRM.EXKeisan = Res
                wkRoomRec.VRM.EXKettei = RoundAce.RoundExtention(wkRoomRec.VRM.EXKeisan, 3)
            End If

            ' RoundExtention can round Keisan upward, so the result is capped again.
            If wkRoomRec.VRM.EXKettei > 999999 Then wkRoomRec.VRM.EXKettei = 999999
        End If

        If wkRoomRec.VRM.Syubetu = 1 Or wkRoomRec.VRM.Syubetu = 2 Then
            If wkRoomRec.VRM.SAKettei = 0 Or wkRoomRec.VRM.SAKeisan <> Res Then
                wkRoomRec.VRM.SAKeisan = Res
                wkRoomRec.VRM.SAKettei = RoundAce.RoundExtention(wkRoomRec.VRM.SAKeisan, 3)
            End If

            If wkRoomRec.VRM.SAKettei > 999999 Then wkRoomRec.VRM.SAKettei = 999999
        End If

        lblV.Text = strform(Res, 6, 0)
    End Sub

    ''' <summary>
    ''' Copies the working records into the screen fields. Each airflow box is written only when its
    ''' side is turned on by Syubetu, so a disabled side keeps its old text.
    ''' </summary>
    Private Sub Disp()
        txtCO2(0).Text = strform(wkKEISANREC.DAT8, 6, 4)
        txtCO2(1).Text = strform(wkKEISANREC.DAT9, 6, 4)
        txtCO2(2).Text = strform(wkKEISANREC.DAT10, 7, 5)

        lblA.Text = strform(wkRoomRec.ROOM.MENSEKI, 6, 1)
        txtMitsudo.Text = strform(wkRoomRec.ACN.MITSUDO, 4, 2)
        lblN.Text = strform(wkRoomRec.ACN.NHITO, 4, 0)

        If wkRoomRec.VRM.Syubetu = 1 Or wkRoomRec.VRM.Syubetu = 3 Then
            txtV(0).Text = strform(wkRoomRec.VRM.EXKettei, 6, 0)
        End If

        If wkRoomRec.VRM.Syubetu = 1 Or wkRoomRec.VRM.Syubetu = 2 Then
            txtV(1).Text = strform(wkRoomRec.VRM.SAKettei, 6, 0)
        End If

    End Sub

    ''' <summary>
    ''' Public entry for layout, also called from Activate_Renamed; it is skipped during
    ''' construction like the Resize event.
    ''' </summary>
    Sub Resize_Renamed()
        '  '|Description  «「frmKankiNo3」のリサイズ

        '-------------------------------------------------------------------------------
        ' 初期化中
        '-------------------------------------------------------------------------------
        If IsInitializing = True Then Exit Sub
        '-------------------------------------------------------------------------------
        '  画面リサイズ
        '-------------------------------------------------------------------------------
        ACV_Resize(Me)
    End Sub

    ''' <summary>
    ''' Reports a cancel to frmKInpRoom and closes. The working copies are dropped, so
    ''' GBL_EditVentRoom and GBL_CLREC(1) stay unchanged.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCANCEL.Click
        '  '|Description  «画面「frmKankiNo3」のキャンセルボタン押下処理

        '-------------------------------------------------------------------------------
        ' トレース情報保存(ZZStart)
        ' モジュール/ルーチン名 = "frmKankiNo3:Form_cmdCANCEL_Click"
        '-------------------------------------------------------------------------------
        GBLDebugTrace.ZZStart("frmKankiNo3:cmdCANCEL_Click")

        '-------------------------------------------------------------------------------
        ' 画面終了処理(キャンセル)
        '-------------------------------------------------------------------------------
        frmKInpRoom.EndChildForm(False)

        Me.Close()
    End Sub

    ''' <summary>
    ''' Checks that every turned-on side has a non-zero chosen airflow, commits the working records,
    ''' publishes them to the globals and tells frmKInpRoom the edit was accepted.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        '  '|Description  «画面「frmKankiNo3」のOKボタン押下処理

        On Error GoTo ErrorHandler

        '-------------------------------------------------------------------------------
        ' トレース情報保存(ZZStart)
        ' モジュール/ルーチン名 = "frmKankiNo3:Form_cmdOK_Click"
        '-------------------------------------------------------------------------------
        GBLDebugTrace.ZZStart("frmKankiNo3:cmdOK_Click")

        ' Lets pending window messages run before the working record is read.
        System.Windows.Forms.Application.DoEvents()

        ' 決定風量の存在チェック
        '   Ver5.2.4.x以降 内容をコラム毎に対応
        If (wkRoomRec.VRM.SAKettei = 0 Or wkRoomRec.VRM.EXKettei = 0) And wkRoomRec.VRM.Syubetu = 1 _
        Or wkRoomRec.VRM.SAKettei = 0 And wkRoomRec.VRM.Syubetu = 2 Or wkRoomRec.VRM.EXKettei = 0 _
        And wkRoomRec.VRM.Syubetu = 3 Then
            ' Reached when, by And binding tighter than Or, Syubetu 1 has either Kettei at zero,
            ' Syubetu 2 has SAKettei at zero, or Syubetu 3 has EXKettei at zero. The form then
            ' stays open.
            MsgBox("決定風量が【ゼロ】のため終了出来ません", MsgBoxStyle.Exclamation, "換気量計算")
            Exit Sub
        End If

        ' With MECH 0 the whole working records go to TURNR and TURNK. With MECH 1 only the
        ' airflow fields for the active sides and ROOM are copied, and inactive sides are set to
        ' zero.
        If MECH = 0 Then
            TURNR(wkRoomRec, RoomRec_Renamed)
            TURNK(wkKEISANREC, KEISANREC)
        Else
            If wkRoomRec.VRM.Syubetu = 1 Or wkRoomRec.VRM.Syubetu = 3 Then
                RoomRec_Renamed.VRM.EXKeisan = wkRoomRec.VRM.EXKeisan
                RoomRec_Renamed.VRM.EXKettei = wkRoomRec.VRM.EXKettei
            Else
                RoomRec_Renamed.VRM.EXKeisan = 0
                RoomRec_Renamed.VRM.EXKettei = 0
            End If

            If wkRoomRec.VRM.Syubetu = 1 Or wkRoomRec.VRM.Syubetu = 2 Then
                RoomRec_Renamed.VRM.SAKeisan = wkRoomRec.VRM.SAKeisan
                RoomRec_Renamed.VRM.SAKettei = wkRoomRec.VRM.SAKettei
            Else
                RoomRec_Renamed.VRM.SAKeisan = 0
                RoomRec_Renamed.VRM.SAKettei = 0
            End If
            ' ROOM is copied whole, while ACN keeps the values that RoomRec_Renamed had on
            ' activation in this branch.
            RoomRec_Renamed.ROOM = wkRoomRec.ROOM

            TURNK(wkKEISANREC, KEISANREC)
        End If

        ' A clone is stored, so later edits of RoomRec_Renamed do not reach the global through the
        ' same object.
        GBL_EditVentRoom = RoomRec_Renamed.Clone

        GBL_CLREC(1) = KEISANREC
        '-------------------------------------------------------------------------------
        ' 画面終了処理
        '-------------------------------------------------------------------------------
        frmKInpRoom.EndChildForm(True)

        Me.Close()

        Exit Sub
ErrorHandler:
        '-------------------------------------------------------------------------------
        ' トレース情報保存(TraceBack)
        ' モジュール/ルーチン名 = "frmKankiNo3:Form_cmdOK_Click"
        '-------------------------------------------------------------------------------
        GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' Opens one of the two helper dialogs chosen by the button's index, then puts focus on the
    ''' input that relates to it.
    ''' </summary>
    Private Sub cmdREF_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        '  '|Description  «画面「frmKankiNo3」の参考ボタン押下処理

        '  '-------------------------------------------------------------------------------
        '  '  変数定義
        '  '-------------------------------------------------------------------------------
        Dim Index As Short

        Index = GetCtrlIndex(eventSender)

        '-------------------------------------------------------------------------------
        ' トレース情報保存(ZZStart)
        ' モジュール/ルーチン名 = "frmKankiNo3:cmdREF_Click"
        '-------------------------------------------------------------------------------
        GBLDebugTrace.ZZStart("frmKankiNo3:cmdREF_Click")

        Select Case Index
            Case 0
                frmKRCO2Hassei.ShowDialog()
                _txtCO2_0.Focus()
            Case 1
                ' OwnerForm is set before ShowDialog to 3 by this form.
                frmKRhito.OwnerForm = 3
                frmKRhito.ShowDialog()
                txtMitsudo.Focus()
        End Select
    End Sub

    ''' <summary>
    ''' Loads and shows the data once per FormLoad. The order matters: the records must be copied
    ''' before KEISAN3 builds the working copies from them, and Frame1 is shown only after the
    ''' fields are filled.
    ''' </summary>
    Sub Activate_Renamed()
        '  '|Description  «画面「frmKankiNo3」のアクティブ処理

        If FrmActivateFlag = 0 Then
            On Error GoTo ErrorHandler
            '-------------------------------------------------------------------------------
            ' トレース情報保存(ZZStart)
            ' モジュール/ルーチン名 = "frmKankiNo3:Activate"
            '-------------------------------------------------------------------------------
            GBLDebugTrace.ZZStart("frmKankiNo3:Activate")

            ' The clone keeps edits on this screen away from GBL_EditVentRoom until OK is pressed.
            RoomRec_Renamed = GBL_EditVentRoom.Clone
            KEISANREC = GBL_CLREC(1)
            SetRoomInf(Me, RoomRec_Renamed)
            ' Enables the airflow inputs according to Syubetu before KEISAN3 fills them.
            EnabledV(Me, RoomRec_Renamed.VRM.Syubetu)
            KEISAN3()
            Resize_Renamed()
            System.Windows.Forms.Application.DoEvents()

            Frame1.Visible = True

            'MDIフォームを殺したので、ＡＣＥをサブフォームで起動する
            frmACE.MDIEnabled = True
            txtCO2(0).Focus()
            ' Set last, so an error before this point leaves the flag at 0 and the next activation
            ' tries again.
            FrmActivateFlag = 1
        End If

        Exit Sub
ErrorHandler:
        '-------------------------------------------------------------------------------
        ' トレース情報保存(TraceBack)
        ' モジュール/ルーチン名 = "frmKankiNo3:Activate"
        '-------------------------------------------------------------------------------
        GBLDebugTrace.TraceBack()
        'MDIフォームを殺したので、ＡＣＥをサブフォームで起動する
        frmACE.MDIEnabled = True
    End Sub

    ''' <summary>
    ''' Builds the working copies, sets the density input's limit and the MECH mode from Cond, fills
    ''' in whichever of MITSUDO or NHITO is missing, then runs calc and Disp.
    ''' </summary>
    Private Sub KEISAN3()
        Dim Res As Double

        SETDATR(RoomRec_Renamed, wkRoomRec)
        SETDATK(KEISANREC, wkKEISANREC)

        '人員密度の上限の設定
        If wkRoomRec.ROOM.MENSEKI = 0 Then
            Res = 0
        Else
            Res = 9999 / wkRoomRec.ROOM.MENSEKI
            If Res > 9.99 Then Res = 9.99#
        End If
        ' The Tag holds comma-separated digits, decimals, minimum and maximum.
        ' TextBoxNumInvalidRange checks against it and txtMitsudo_Leave shows its fourth field.
        txtMitsudo.Tag = "4,2,0.01," + strform(Res, 4, 2)

        ' Cond 0 or 2 leaves the density input and its reference button (cmdREF(1)) enabled. Cond
        ' 1 or 3 greys both out.
        If RoomRec_Renamed.Cond = 0 Or RoomRec_Renamed.Cond = 2 Then   '予測計算の場合
            MECH = 0
            txtMitsudo.Enabled = True
            txtMitsudo.BackColor = System.Drawing.SystemColors.Window
            cmdREF(1).Enabled = True
        ElseIf RoomRec_Renamed.Cond = 1 Or RoomRec_Renamed.Cond = 3 Then  '機械換気量検討の場合
            MECH = 1
            txtMitsudo.Enabled = False
            txtMitsudo.BackColor = System.Drawing.SystemColors.Control
            cmdREF(1).Enabled = False
        End If

        ' Cond 0 keeps MITSUDO and NHITO as stored. Any other Cond derives one from the other.
        If RoomRec_Renamed.Cond <> 0 Then
            ' With no density, it is computed as NHITO / MENSEKI rounded with factor 100, or 0
            ' when MENSEKI is not positive. Example: NHITO 12 and MENSEKI 40 give 0.3.
            If wkRoomRec.ACN.MITSUDO <= 0 Then
                If wkRoomRec.ROOM.MENSEKI <= 0 Then
                    wkRoomRec.ACN.MITSUDO = 0
                Else
                    wkRoomRec.ACN.MITSUDO = wkRoomRec.ACN.NHITO / wkRoomRec.ROOM.MENSEKI
                    wkRoomRec.ACN.MITSUDO = Round.AROUND(wkRoomRec.ACN.MITSUDO, 100)
                End If
            Else
                ' With a density given, NHITO follows from it and is capped at 9999. Example:
                ' MITSUDO 0.25 and MENSEKI 30 give 7.5 before DROUND.
                Res = wkRoomRec.ACN.MITSUDO * wkRoomRec.ROOM.MENSEKI
                If Res > 9999 Then Res = 9999
                wkRoomRec.ACN.NHITO = CShort(Round.DROUND(Res, 1))
            End If
        End If

        calc()
        Disp()

    End Sub

    ''' <summary>
    ''' Prepares the form before its first activation: control arrays, empty records, cached label
    ''' images and preloaded hidden child dialogs. Frame1 stays hidden until Activate_Renamed fills
    ''' it.
    ''' </summary>
    Sub FormLoad()

        '***************************************************************************
        '  '|Description  «画面「frmKankiNo3」のロード処理

        '  '-------------------------------------------------------------------------------
        '  '  変数定義
        '  '-------------------------------------------------------------------------------
        Dim i As Short

        On Error GoTo ErrorHandler
        Dim work_PicG(5) As System.Drawing.Graphics
        Dim work_PicG2(2) As System.Drawing.Graphics
        ' One font is shared by every SmartPrint call and disposed after the last one.
        Dim work_Font As New Font("ＭＳ Ｐ明朝", 11)
        '-------------------------------------------------------------------------------
        ' トレース情報保存(ZZStart)
        ' モジュール/ルーチン名 = "frmKankiNo3:Form_Load"
        '-------------------------------------------------------------------------------
        GBLDebugTrace.ZZStart("frmKankiNo3:Form_Load")

        '******************************************************
        '* コントロール配列は全て初期化すること.             *
        '* 全て初期化しないと,Runtime時に表示されません.     *
        '******************************************************
        mInitCtrlArray()

        'グローバル変数初期化
        RoomRec_Renamed.Initialize()
        wkRoomRec.Initialize()
        FrmActivateFlag = 0

        '単位
        For i = 0 To 2
            ' Each bitmap matches its box's size and stays in PVT_bmp1 for Paint. The Graphics
            ' objects are disposed later in the loop over 0 to 5, so all six must have been
            ' created by then.
            PVT_bmp1(i) = New Bitmap(picUNIT(i).Width, picUNIT(i).Height)   '#1063
            work_PicG(i) = Graphics.FromImage(PVT_bmp1(i))                  '#1063
            SmartPrint("m^3@/h", Me.picUNIT(i), work_PicG(i), work_Font, 5)
        Next

        PVT_bmp1(3) = New Bitmap(picUNIT(3).Width, picUNIT(3).Height)           '#1063
        work_PicG(3) = Graphics.FromImage(PVT_bmp1(3))                          '#1063
        SmartPrint("m^3@/(h・人)", Me.picUNIT(3), work_PicG(3), work_Font, 5)

        '単位
        For i = 4 To 5
            PVT_bmp1(i) = New Bitmap(picUNIT(i).Width, picUNIT(i).Height)           '#1063
            work_PicG(i) = Graphics.FromImage(PVT_bmp1(i))                          '#1063
            SmartPrint("m^3@/m^3", Me.picUNIT(i), work_PicG(i), work_Font, 5)
        Next

        '  pic
        For i = 0 To 2
            ' The CO2 label bitmaps are drawn and their Graphics disposed in the same loop.
            ' Invalidate makes picCO2_Paint draw the cached image.
            PVT_bmp2(i) = New Bitmap(picCO2(i).Width, picCO2(i).Height)                     '#1063
            work_PicG2(i) = Graphics.FromImage(PVT_bmp2(i))                                 '#1063
            SmartPrint("CO_2", Me.picCO2(i), work_PicG2(i), work_Font, 5)
            Me.picCO2(i).BorderStyle = System.Windows.Forms.BorderStyle.None
            work_PicG2(i).Dispose()
            Me.picCO2(i).Invalidate()
        Next

        For i = 0 To 5
            Me.picUNIT(i).BorderStyle = System.Windows.Forms.BorderStyle.None
            work_PicG(i).Dispose()
            Me.picUNIT(i).Invalidate()
        Next
        ' Disposed only after the last SmartPrint call that uses it.
        work_Font.Dispose()
        '-------------------------------------------------------------------------------
        ' 子画面 Load
        '-------------------------------------------------------------------------------
        frmKRhito.gblsExecActivated = False
        ' The helper dialogs are loaded and hidden here, so cmdREF_Click can show them with
        ' ShowDialog. gblsExecActivated is cleared first on each one.
        frmKRhito.FormLoad()
        frmKRhito.Hide()

        With frmKRCO2Hassei
            .gblsExecActivated = False
            .FormLoad()
            .Hide()
        End With
        '-------------------------------------------------------------------------------
        ' 画面をビジブルOFF
        '-------------------------------------------------------------------------------
        Frame1.Visible = False

        Exit Sub
ErrorHandler:
        '-------------------------------------------------------------------------------
        ' トレース情報保存(TraceBack)
        ' モジュール/ルーチン名 = "frmKankiNo3:Form_Load"
        '-------------------------------------------------------------------------------
        GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' Closes the two helper dialogs with this form. frmKRCO2Hassei gets its FormClosedEvent
    ''' routine called before Close.
    ''' </summary>
    Private Sub frmKankiNo3_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        '  '|Description  «画面の終了時処理

        '-------------------------------------------------------------------------------
        ' トレース情報保存(ZZStart)
        ' モジュール/ルーチン名 = "frmKankiNo3:Form_Unload"
        '-------------------------------------------------------------------------------
        GBLDebugTrace.ZZStart("frmKankiNo3:Form_Unload")

        '-------------------------------------------------------------------------------
        ' 子画面 unload
        '-------------------------------------------------------------------------------
        frmKRhito.Close()

        With frmKRCO2Hassei
            .frmKRCO2Hassei_FormClosedEvent()
            .Close()
        End With
    End Sub

    ''' <summary>
    ''' Pressing Enter runs the same handler as leaving the box, so a value takes effect without
    ''' moving focus.
    ''' </summary>
    Private Sub txtCO2_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs)
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = CShort((eventArgs.KeyData \ &H10000))
        Dim index As Short = GetCtrlIndex(eventSender)
        If KeyCode = 13 Then txtCO2_Leave(txtCO2(index), New System.EventArgs())
    End Sub

    ''' <summary>
    ''' Enter runs the density Leave handler directly.
    ''' </summary>
    Private Sub txtMitsudo_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtMitsudo.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = CShort((eventArgs.KeyData \ &H10000))
        If KeyCode = 13 Then txtMitsudo_Leave(txtMitsudo, New System.EventArgs())
    End Sub

    ''' <summary>
    ''' Public handler: checks the density against the Tag range, and on a change larger than 0.001
    ''' recomputes NHITO and then the airflow.
    ''' </summary>
    Public Sub txtMitsudo_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMitsudo.Leave
        '人員密度の設定

        On Error GoTo ErrorHandler

        Dim Res As Object

        Dim X As Double
        Dim Fr As Double

        Dim Vl2 As Double
        Dim Vl3 As Double
        '-------------------------------------------------------------------------------
        ' トレース情報保存(ZZStart)
        ' モジュール/ルーチン名 = "frmKankiNo3:txtMitsudo_LostFocus"
        '-------------------------------------------------------------------------------
        GBLDebugTrace.ZZStart("frmKankiNo3:txtMitsudo_LostFocus")

        '  人員密度
        Res = TextBoxNumInvalidRange(txtMitsudo)
        ' Text that cannot be converted raises here and is sent to ErrorHandler.
        Vl3 = CSng(txtMitsudo.Text)
        ' A non-zero result shows the allowed range, from 0.01 up to the maximum in the Tag, in
        ' Label4.
        If Res <> 0 Then
            Label4.Text = "(0.01 ～ " + MidDelim(CStr(txtMitsudo.Tag), 4) + ")"
        End If

        Vl2 = wkRoomRec.ACN.MITSUDO

        ' The tolerance ignores float noise from the conversion, so recalculation runs only on a
        ' real edit.
        If Math.Abs(Vl3 - Vl2) > 0.001 Then
            wkRoomRec.ACN.MITSUDO = Vl3
            X = (wkRoomRec.ACN.MITSUDO * wkRoomRec.ROOM.MENSEKI)
            ' A positive density on a small room is raised to at least one person. Example: 0.01 ×
            ' 50 = 0.5, which becomes 1. The result is also capped at 9999 before CShort.
            If X >= 0 And X < 1 Then X = 1
            Fr = 1
            X = Round.DROUND(X, Fr)
            If X > 9999 Then X = 9999
            wkRoomRec.ACN.NHITO = CShort(X)
            lblN.Text = strform(wkRoomRec.ACN.NHITO, 4, 0)
            calc()
            Disp()
        End If

        Exit Sub
ErrorHandler:
        '-------------------------------------------------------------------------------
        ' トレース情報保存(TraceBack)
        ' モジュール/ルーチン名 = "frmKankiNo3:txtMitsudo_LostFocus"
        '-------------------------------------------------------------------------------
        GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' Enter runs txtV_Leave for the box that raised the key.
    ''' </summary>
    Private Sub txtV_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs)
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = CShort((eventArgs.KeyData \ &H10000))
        Dim index As Short = GetCtrlIndex(eventSender)
        If KeyCode = 13 Then txtV_Leave(txtV(index), New System.EventArgs())
    End Sub

    ''' <summary>
    ''' Stores a user-chosen airflow. Index 0 is EXKettei and index 1 is SAKettei.
    ''' </summary>
    Private Sub txtV_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        '決定風量の設定

        '-------------------------------------------------------------------------------
        '  変数定義
        '-------------------------------------------------------------------------------
        Dim Index As Short

        Dim C As String

        Dim X As Integer

        Index = GetCtrlIndex(eventSender)

        '-------------------------------------------------------------------------------
        ' トレース情報保存(ZZStart)
        ' モジュール/ルーチン名 = "frmKankiNo3:txtV_LostFocus"
        '-------------------------------------------------------------------------------
        GBLDebugTrace.ZZStart("frmKankiNo3:txtV_LostFocus")

        C = ChgVal(txtV(Index).Text)
        X = CInt(C)

        ' A zero or negative entry goes back to the computed value for that side, rounded by
        ' RoundExtention.
        If X <= 0 Then
            If Index = 0 Then
                X = RoundAce.RoundExtention(wkRoomRec.VRM.EXKeisan, 3)
            Else
                X = RoundAce.RoundExtention(wkRoomRec.VRM.SAKeisan, 3)
            End If
        End If
        ' Same six-digit cap as calc.
        If X > 999999 Then X = 999999

        Select Case Index
            Case 0
                wkRoomRec.VRM.EXKettei = X

            Case 1
                wkRoomRec.VRM.SAKettei = X

        End Select
        ' The box shows the value that was actually stored, clamped or restored.
        txtV(Index).Text = strform(X, 8, 0)
    End Sub

    ''' <summary>
    ''' Stores one of the three CO2 values in wkKEISANREC and recalculates when the value changed.
    ''' </summary>
    Sub txtCO2_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        'CO2濃度の設定

        '-------------------------------------------------------------------------------
        '  変数定義
        '-------------------------------------------------------------------------------
        Dim Index As Short

        Dim Res As Object
        Dim X As Double
        Dim C As String
        Dim w As Double
        Dim Fr As Double

        Index = GetCtrlIndex(eventSender)

        On Error GoTo ErrorHandler
        '-------------------------------------------------------------------------------
        ' トレース情報保存(ZZStart)
        ' モジュール/ルーチン名 = "frmKankiNo3:txtCO2_LostFocus"
        '-------------------------------------------------------------------------------
        GBLDebugTrace.ZZStart("frmKankiNo3:txtCO2_LostFocus")

        '  CO2濃度の設定
        Res = TextBoxNumInvalidRange(txtCO2(Index))

        ' Index 2 (DAT10) is rounded to five decimals and the others to four, matching the places
        ' Disp shows.
        X = CDbl(txtCO2(Index).Text)

        If Index = 2 Then
            Fr = 100000.0#
            X = Round.DROUND(X, Fr)
        Else
            Fr = 10000.0#
            X = Round.DROUND(X, Fr)
        End If
        C = ""
        If Index = 0 Then
            w = wkKEISANREC.DAT8
            wkKEISANREC.DAT8 = CSng(X)
        ElseIf Index = 1 Then
            w = wkKEISANREC.DAT9

            ' A DAT9 smaller than DAT10 is rejected and the old value is kept. The message and a
            ' beep tell the user.
            If wkKEISANREC.DAT10 > X Then
                C = "Ｋ＞Ｋoにしてください。"
            Else
                wkKEISANREC.DAT9 = CSng(X)
            End If
        Else
            wkKEISANREC.DAT10 = CSng(X)
        End If

        If C <> "" Then
            Beep()
        End If
        ' A valid entry clears any earlier warning, because C stays empty.
        lblMessage.Text = C
        ' Each tolerance is smaller than one step of that field's rounding, so any real change
        ' triggers calc and Disp.
        If Index = 2 Then
            If Math.Abs(X - w) > 0.000001 Then
                calc()
                Disp()
            End If
        Else
            If Math.Abs(X - w) > 0.00001 Then
                calc()
                Disp()
            End If
        End If

        Exit Sub
ErrorHandler:
        '-------------------------------------------------------------------------------
        ' トレース情報保存(TraceBack)
        ' モジュール/ルーチン名 = "frmKankiNo3:txtCO2_LostFocus"
        '-------------------------------------------------------------------------------
        GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' Redraws the cached unit image. The Nothing check covers a paint that comes before FormLoad
    ''' has built the bitmaps.
    ''' </summary>
    Private Sub picUNIT_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim Index As Short = GetCtrlIndex(sender)
        If Not PVT_bmp1(Index) Is Nothing Then e.Graphics.DrawImage(PVT_bmp1(Index), 0, 0, PVT_bmp1(Index).Width, PVT_bmp1(Index).Height)        '#1063
    End Sub

    ''' <summary>
    ''' Same as picUNIT_Paint for the CO2 labels in PVT_bmp2.
    ''' </summary>
    Private Sub picCO2_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim Index As Short = GetCtrlIndex(sender)
        If Not PVT_bmp2(Index) Is Nothing Then e.Graphics.DrawImage(PVT_bmp2(Index), 0, 0, PVT_bmp2(Index).Width, PVT_bmp2(Index).Height)        '#1063
    End Sub

    ''' <summary>
    ''' Fills the indexed control arrays from the designer's single controls and attaches the shared
    ''' handlers. FormLoad calls it first, because every other routine reaches controls through
    ''' these arrays.
    ''' </summary>
    Private Sub mInitCtrlArray()
        'コントロール配列は実行時にインスタンスが作られないので
        'ここでセットしてあげます.
        GBLDebugTrace.ZZEnt("mInitCtrlArray")

        Me.cmdREF(0) = Me._cmdREF_0
        Me.cmdREF(1) = Me._cmdREF_1
        Me.picCO2(0) = Me._picCO2_0
        Me.picCO2(1) = Me._picCO2_1
        Me.picCO2(2) = Me._picCO2_2
        Me.picUNIT(0) = Me._picUNIT_0
        Me.picUNIT(1) = Me._picUNIT_1
        Me.picUNIT(2) = Me._picUNIT_2
        Me.picUNIT(3) = Me._picUNIT_3
        Me.picUNIT(4) = Me._picUNIT_4
        Me.picUNIT(5) = Me._picUNIT_5
        Me.txtCO2(0) = Me._txtCO2_0
        Me.txtCO2(1) = Me._txtCO2_1
        Me.txtCO2(2) = Me._txtCO2_2
        Me.txtV(0) = Me._txtV_0
        Me.txtV(1) = Me._txtV_1
        Me.fraV(0) = Me._fraV_0
        Me.fraV(1) = Me._fraV_1

        ' Removing each handler before adding it means that a second FormLoad does not attach the
        ' handler twice.
        RemoveHandler _cmdREF_0.Click, AddressOf cmdREF_Click
        RemoveHandler _cmdREF_1.Click, AddressOf cmdREF_Click
        RemoveHandler _picCO2_0.Paint, AddressOf picCO2_Paint
        RemoveHandler _picCO2_1.Paint, AddressOf picCO2_Paint
        RemoveHandler _picCO2_2.Paint, AddressOf picCO2_Paint
        RemoveHandler _picUNIT_0.Paint, AddressOf picUNIT_Paint
        RemoveHandler _picUNIT_1.Paint, AddressOf picUNIT_Paint
        RemoveHandler _picUNIT_2.Paint, AddressOf picUNIT_Paint
        RemoveHandler _picUNIT_3.Paint, AddressOf picUNIT_Paint
        RemoveHandler _picUNIT_4.Paint, AddressOf picUNIT_Paint
        RemoveHandler _picUNIT_5.Paint, AddressOf picUNIT_Paint
        RemoveHandler _txtCO2_0.KeyDown, AddressOf txtCO2_KeyDown
        RemoveHandler _txtCO2_0.Leave, AddressOf txtCO2_Leave
        RemoveHandler _txtCO2_1.KeyDown, AddressOf txtCO2_KeyDown
        RemoveHandler _txtCO2_1.Leave, AddressOf txtCO2_Leave
        RemoveHandler _txtCO2_2.KeyDown, AddressOf txtCO2_KeyDown
        RemoveHandler _txtCO2_2.Leave, AddressOf txtCO2_Leave
        RemoveHandler _txtV_0.KeyDown, AddressOf txtV_KeyDown
        RemoveHandler _txtV_0.Leave, AddressOf txtV_Leave
        RemoveHandler _txtV_1.KeyDown, AddressOf txtV_KeyDown
        RemoveHandler _txtV_1.Leave, AddressOf txtV_Leave
        AddHandler _cmdREF_0.Click, AddressOf cmdREF_Click
        AddHandler _cmdREF_1.Click, AddressOf cmdREF_Click
        AddHandler _picCO2_0.Paint, AddressOf picCO2_Paint
        AddHandler _picCO2_1.Paint, AddressOf picCO2_Paint
        AddHandler _picCO2_2.Paint, AddressOf picCO2_Paint
        AddHandler _picUNIT_0.Paint, AddressOf picUNIT_Paint
        AddHandler _picUNIT_1.Paint, AddressOf picUNIT_Paint
        AddHandler _picUNIT_2.Paint, AddressOf picUNIT_Paint
        AddHandler _picUNIT_3.Paint, AddressOf picUNIT_Paint
        AddHandler _picUNIT_4.Paint, AddressOf picUNIT_Paint
        AddHandler _picUNIT_5.Paint, AddressOf picUNIT_Paint
        AddHandler _txtCO2_0.KeyDown, AddressOf txtCO2_KeyDown
        AddHandler _txtCO2_0.Leave, AddressOf txtCO2_Leave
        AddHandler _txtCO2_1.KeyDown, AddressOf txtCO2_KeyDown
        AddHandler _txtCO2_1.Leave, AddressOf txtCO2_Leave
        AddHandler _txtCO2_2.KeyDown, AddressOf txtCO2_KeyDown
        AddHandler _txtCO2_2.Leave, AddressOf txtCO2_Leave
        AddHandler _txtV_0.KeyDown, AddressOf txtV_KeyDown
        AddHandler _txtV_0.Leave, AddressOf txtV_Leave
        AddHandler _txtV_1.KeyDown, AddressOf txtV_KeyDown
        AddHandler _txtV_1.Leave, AddressOf txtV_Leave

        GBLDebugTrace.ZZExit("mInitCtrlArray")
    End Sub

End Class
