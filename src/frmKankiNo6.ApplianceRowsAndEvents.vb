' Maintains the appliance-and-hood record array Keh for a ventilation-volume form and keeps it in
' step with the rows of spdTable. Inserts and deletes shift records and grid rows together,
' renumber hood records and enforce appliance limits. Activate_Renamed does its work only while
' FrmActivateFlag is 0: it copies the room record and calculation records from gblACVind, sets
' KIKIMAX, and calls KEISAN6 to build the records, compute and display them. Grid edits, button
' dialogs and text boxes feed values through EditTable or straight into wkRoomRec, then Calc_ALL
' and Disp_ALL refresh. cmdOK_Click writes the results back to gblACVind before telling
' frmKInpRoom the edit ended.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports System.Math
Partial Friend Class frmKankiNo6
    Inherits System.Windows.Forms.Form

    '20160414 追加-->
    Private Sub AttachedHoodNo()
        ' Gives each record above a record of attribute 2 that record's DAT3 as its DAT4. It works
        ' back from two records above it until it reaches the start of the array or the previous
        ' attribute-2 record. Example: if record 5 has attribute 2 and DAT3 = 1, and no earlier
        ' record has attribute 2, records 3, 2 and 1 receive DAT4 = 1 while record 4 keeps its
        ' value.
        Dim idx1 As Short
        Dim idx2 As Short
        For idx1 = 1 To MaxKiguRec

            If Keh(idx1).RecATR = 2 Then
                ' Starting two back leaves the record directly above the hood record untouched.
                idx2 = idx1 - 2
                While Not (idx2 < 1 Or Keh(idx2).RecATR = 2)
                    Keh(idx2).DAT4 = Keh(idx1).DAT3
                    idx2 = idx2 - 1
                End While
            End If
            ' Records after the last attribute-2 record get no hood number: once the loop reaches
            ' MaxKiguRec, their DAT4 is walked back and cleared to 0, stopping at the nearest
            ' attribute-2 record.
            If idx1 = MaxKiguRec And Keh(idx1).RecATR <> 2 Then

                idx2 = idx1
                While Not (idx2 < 1 Or Keh(idx2).RecATR = 2)
                    Keh(idx2).DAT4 = 0
                    idx2 = idx2 - 1
                End While
            End If
        Next idx1

    End Sub
    '20160414<--

    '''<summary>換気量初期表示処理（スプレッド0行目のフォーカスの設定も行う）</summary>
    '''<remarks>該当する部屋が選択された後に呼ばれる</remarks>
    Private Sub KEISAN6()

        NBAN = 1				'１番として計算

        ' Resets the shared values that the calculation and insert routines read, including FUE
        ' and ins, before the records are rebuilt.
        GQ1 = 0 : FUE = 0 : ins = 0 : FKP = 1
        SETDAT6(SFSU, KIGU)		'セットレコードの作成
        ' Each set takes two records and each appliance one, so 3 sets and 10 appliances give
        ' MaxKiguRec = 16. The delete and insert routines keep this count in step afterwards.
        MaxKiguRec = SFSU * 2 + KIGU		'テープの最大レコード
        KTYPE = 1				'換気量計算
        ' Calc_ALL runs before Disp_ALL, the same order used after every edit in this file.
        Call Calc_ALL()
        Call Disp_ALL()
        spdTable_Sheet1.SetActiveCell(0, 0)
    End Sub

    ' === 20060306追加 ===
    ' 引　数：ByVal nowrec As Integer	(Io)	カーソルのレコード行
    '       ：ByVal SFSU As Integer	(I-)	セット内の数
    '       ：ByVal KIGU As Integer	(I-)	燃焼器具台数
    '       ：lcond As Integer		(Io)	0:失敗 1:器具削除
    ' 機能説明：フード内の燃焼器具が24を越える時はfalseを返す
    '         ：カーソル部の削除処理（世帯数・セット数・器具数の設定）
    ' 戻り値：なし
    '備　考：  カーソルが器具行の時に使用可能
    Private Sub DeleteKigu(ByRef nowrec As Short, ByRef SFSU As Short, ByRef KIGU As Short, ByRef lcond As Boolean)
        ' Deletes the record at the cursor. An appliance record (attribute 0 or 1) is removed
        ' alone: later records move up one, the last slot is cleared, and one grid row is removed
        ' while one blank row is appended. A hood record (attribute 2) is removed together with
        ' the record directly above it, but only when the limit check passes. lcond reports
        ' success; any other attribute leaves everything unchanged with lcond False.
        Dim SCL1 As FarPoint.Win.Spread.Row
        Dim i As Short, j As Short, k As Short, cnt As Short
        Dim RecNO As Short
        Dim t As Short
        Dim FUKA As Short
        lcond = False

        If Keh(nowrec).RecATR <= 1 Then		'器具レコードか？

            ' MaxKiguRec and KIGU drop by one before the records shift, so the counts match the
            ' shortened array.
            MaxKiguRec = MaxKiguRec - 1
            KIGU = KIGU - 1

            RecNO = nowrec
            For k = RecNO To KIKIMAX
                Keh(k) = Keh(k + 1)					'データの移動
            Next k
            Call ClearRec(KIKIMAX, Keh)

            'スプレッドの行を一行減らす
            spdTable_Sheet1.RemoveRows(nowrec - 1, 1)
            ' Appending a row keeps the grid's row count constant; only the new row needs its
            ' height scaled by the DPI factor.
            spdTable_Sheet1.AddRows(spdTable_Sheet1.RowCount, 1)		'１行追加する
            '器具名称行の初期表示
            SCL1 = spdTable_Sheet1.Rows(spdTable_Sheet1.RowCount - 1)				'スプレッドの高さ
            SCL1.Height = SCL1.Height * DPIUtil.GBL_DPIFactorY		'スプレッドの行高

            lcond = True		'成功
        ElseIf Keh(nowrec).RecATR = 2 Then	 'フードレコード

            '前後のレコードにマーカーはあるか
            FUKA = nowrec - 2

            '前方検索
            If FUKA < 1 Then FUKA = 1
            ' i counts the records walked from two above the hood record back to the previous
            ' attribute-2 record. It adds those walked forward from the record after the hood to
            ' the next attribute-3 record or to MaxKiguRec. It is compared with 23 below, matching
            ' the message about appliances in one hood.
            i = 0
            While Not (Keh(FUKA).RecATR = 2)
                i = i + 1
                FUKA = FUKA - 1
                If FUKA <= 0 Then Exit While
            End While

            '後方検索
            FUKA = nowrec + 1
            While Not (Keh(FUKA).RecATR = 3)
                i = i + 1
                FUKA = FUKA + 1
                If FUKA >= MaxKiguRec Then Exit While
            End While

            ' t = 1 waives the limit when the record after the hood has DAT4 = 0 or attribute 0.
            If (Keh(nowrec + 1).DAT4 = 0) Or (Keh(nowrec + 1).RecATR = 0) Then
                t = 1
            End If

            '１つのフード内の燃焼器具が23個以下か
            If t = 1 Or i <= 23 Then
                ' Deleting a hood removes two records, so MaxKiguRec falls by 2 and SFSU by 1,
                ' matching the two-records-per-set rule used in KEISAN6.
                MaxKiguRec = MaxKiguRec - 2
                SFSU = SFSU - 1

                ' Two passes of a one-step shift starting at nowrec drop the original records
                ' nowrec-1 and nowrec. With nowrec = 6, records 5 and 6 go and record 7 lands in
                ' slot 5. The grid removal below uses 0-based row nowrec-2, which is the same
                ' pair.
                For j = 1 To 2	'レコードを２つ繰り上げる。
                    For k = nowrec To KIKIMAX
                        Keh(k - 1) = Keh(k)					'データの移動
                    Next k
                Next j
                For k = KIKIMAX - 1 To KIKIMAX
                    Call ClearRec(k, Keh)
                Next k

                'フードＮｏを付け直す

                cnt = 0
                ' Hood numbers in DAT3 are reassigned 1, 2, 3 in array order so no gap remains;
                ' attribute-2 records at 4 and 12 become 1 and 2.
                For k = 1 To MaxKiguRec
                    If Keh(k).RecATR = 2 Then
                        cnt = cnt + 1
                        Keh(k).DAT3 = cnt
                    End If
                Next k


                'スプレッドの行を二行減らす
                spdTable_Sheet1.RemoveRows(nowrec - 2, 2)
                ' Two blank rows are appended to keep the grid size constant, and each gets its
                ' height scaled.
                spdTable_Sheet1.AddRows(spdTable_Sheet1.RowCount, 2)		'２行追加する
                '器具名称行の初期表示
                SCL1 = spdTable_Sheet1.Rows(spdTable_Sheet1.RowCount - 2)				'スプレッドの高さ
                SCL1.Height = SCL1.Height * DPIUtil.GBL_DPIFactorY		'スプレッドの行高
                SCL1 = spdTable_Sheet1.Rows(spdTable_Sheet1.RowCount - 1)				'スプレッドの高さ
                SCL1.Height = SCL1.Height * DPIUtil.GBL_DPIFactorY		'スプレッドの行高

                lcond = True	'成功
            Else
                MsgBox("フード内の燃焼器具が23個を超えるため削除出来ません", MsgBoxStyle.Exclamation, "削除")		'メッセージ
            End If
        End If
    End Sub

    ' === 20060306追加 ===
    ' 引　数：ByVal nowrec As Integer	(I-)	カーソルのレコード行
    '       ：ByVal SFSU As Integer	(I-)	セット内の数
    '       ：ByVal KIGU As Integer	(I-)	燃焼器具台数
    '       ：lcond As Integer		(Io)	0:失敗 1:器具削除
    ' 機能説明：フード内の燃焼器具が24を越える時はfalseを返す
    ' 戻り値：なし
    '備　考：  >>DeleteKiguのコピー スプレッド、データ配列の行移動は行わない
    Private Sub CheckDeleteKigu(ByRef nowrec As Short, ByRef SFSU As Short, ByRef KIGU As Short, ByRef lcond As Boolean)
        ' Runs the same hood-limit test as DeleteKigu without touching Keh, the counts or the
        ' grid, so a caller can learn whether a delete would be allowed. Appliance records always
        ' pass; records with an attribute above 2 leave lcond False.
        Dim i As Short
        Dim FUKA As Short
        Dim t As Short
        lcond = False

        If Keh(nowrec).RecATR <= 1 Then		'器具レコードか？
            '一行減らす処理なので常にOKの行
            lcond = True		'成功
        ElseIf Keh(nowrec).RecATR = 2 Then	 'フードレコード

            '前後のレコードにマーカーはあるか
            FUKA = nowrec - 2

            '前方検索
            If FUKA < 1 Then FUKA = 1
            ' Counts as in DeleteKigu: back from two above the hood to the previous attribute-2
            ' record, then forward to the next attribute-3 record or MaxKiguRec.
            i = 0
            While Not (Keh(FUKA).RecATR = 2)
                i = i + 1
                FUKA = FUKA - 1
                If FUKA <= 0 Then Exit While
            End While

            '後方検索
            FUKA = nowrec + 1
            While Not (Keh(FUKA).RecATR = 3)
                i = i + 1
                FUKA = FUKA + 1
                If FUKA >= MaxKiguRec Then Exit While
            End While

            If (Keh(nowrec + 1).DAT4 = 0) Or (Keh(nowrec + 1).RecATR = 0) Then
                t = 1
            End If

            '１つのフード内の燃焼器具が23個以下か
            If t = 1 Or i <= 23 Then
                lcond = True	'成功
            Else
                MsgBox("１つのフード内の燃焼器具が23個を超えるため削除出来ません。", MsgBoxStyle.Exclamation, "削除")		'メッセージ
            End If
        End If
    End Sub

    '******** 09/06/01 修正 ************
    ' 引　数：ByVal nowrec As Integer	(Io)	カーソルのレコード行
    '       ：ByVal SFSU As Integer	(I-)	セット内の数
    '       ：ByVal KIGU As Integer	(I-)	燃焼器具台数
    '       ：lcond As Integer		(Io)	0:失敗 1:器具削除
    ' 機能説明：フード内の燃焼器具が24を越える時はfalseを返す
    '           カーソル部の削除処理（世帯数・セット数・器具数の設定）
    ' 戻り値：なし
    '備　考：  カーソルが挿入可能行の時に使用可能
    Private Sub InsertKigu(ByRef nowrec As Integer, ByRef ins As Short, ByRef KIGU As Short)
        ' Opens an empty appliance record at nowrec. FUKA counts the appliance records (attribute
        ' 0 or 1) around the cursor, up to the nearest attribute-2 record above and the nearest
        ' attribute-2 or attribute-3 record below. Insertion is refused when KIGU has reached 99
        ' or the group already holds 23. ins reports why: 0 when the last grid row is in use, -1
        ' for the total, -2 for the group. On success, ins is left as it was and FUE is set to 1.
        Dim j As Short
        Dim up As Short, down As Short				'レコードの位置をポイントする
        Dim t As Short, FUKA As Short
        t = 0
        up = nowrec

        FUKA = 0
        ' 相対のカウント

        If Keh(spdTable_Sheet1.RowCount).RecATR > 0 Then
            MsgBox("最終行に入力されているので挿入出来ません。", MsgBoxStyle.Exclamation, "器具挿入")
            ins = 0
        Else
            '上方
            While Not (Keh(up).RecATR = 2)
                ' The cursor record itself is counted here when it is an appliance.
                If Keh(up).RecATR = 0 Or Keh(up).RecATR = 1 Then FUKA = FUKA + 1
                up = up - 1
                If up <= 0 Then Exit While
            End While
            '下方

            down = nowrec + 1

            While Not (Keh(down).RecATR = 2 Or Keh(down).RecATR = 3)
                If Keh(down).RecATR = 0 Or Keh(down).RecATR = 1 Then FUKA = FUKA + 1
                down = down + 1
                ' Reaching record 130 without a boundary sets t, which lifts the group limit
                ' below.
                If down >= 130 Then
                    t = 1
                    Exit While
                End If
            End While

            '次の行は最下行か


            If Keh(nowrec).RecATR = 3 Then
                nowrec = nowrec - 0
            End If
            ' On a hood record, the insertion point moves up one record.
            If Keh(nowrec).RecATR = 2 Then
                nowrec = nowrec - 1
            End If

            If KIGU < 99 And (FUKA < 23 Or t = 1) Then
                ' A cursor below the last used record makes nowrec the new end; otherwise the
                ' array grows by one.
                If nowrec > MaxKiguRec Then
                    MaxKiguRec = nowrec
                Else
                    MaxKiguRec = MaxKiguRec + 1
                End If

                '書き込む場所があいているので挿入できる
                For j = KIKIMAX - 1 To nowrec Step -1
                    ' The shift runs from the bottom up, so each record is copied before its slot
                    ' is overwritten; the record at KIKIMAX is lost.
                    Keh(j + 1) = Keh(j)					'データの移動
                Next j
                Call ClearRec(CShort(nowrec), Keh)
                KIGU = KIGU + 1
                Keh(nowrec).RecATR = 0
                FUE = 1
            Else
                If KIGU >= 99 Then
                    ins = -1
                ElseIf FUKA >= 23 Then
                    ins = -2
                End If
            End If
        End If
    End Sub

    '''<summary>換気量計算ドロップダウンリストの初期化</summary>
    '''<remarks>コントロールの初期化も含む</remarks>
    Private Sub InitSpdKigu()

        ' The grid starts at 114 rows; DeleteKigu appends as many rows as it removes, so it keeps
        ' this count.
        spdTable_Sheet1.RowCount = 114
        Dim btnCell1 As FarPoint.Win.Spread.CellType.ButtonCellType
        ' Columns 1, 3 and 6 are the button columns handled in spdTable_ButtonClicked; their
        ' buttons get the system control color.
        btnCell1 = CType(spdTable_Sheet1.Columns(1).CellType, FarPoint.Win.Spread.CellType.ButtonCellType)
        btnCell1.ButtonColor = System.Drawing.SystemColors.Control

        btnCell1 = CType(spdTable_Sheet1.Columns(3).CellType, FarPoint.Win.Spread.CellType.ButtonCellType)
        btnCell1.ButtonColor = System.Drawing.SystemColors.Control

        btnCell1 = CType(spdTable_Sheet1.Columns(6).CellType, FarPoint.Win.Spread.CellType.ButtonCellType)
        btnCell1.ButtonColor = System.Drawing.SystemColors.Control

        ' Both summary spreads get a uniform control-colored background over all cells.
        vaSpread1_Sheet1.Cells(0, 0, vaSpread1_Sheet1.RowCount - 1, vaSpread1_Sheet1.ColumnCount - 1).BackColor = System.Drawing.SystemColors.Control
        vaSpread2_Sheet1.Cells(0, 0, vaSpread2_Sheet1.RowCount - 1, vaSpread2_Sheet1.ColumnCount - 1).BackColor = System.Drawing.SystemColors.Control
        vaSpread2_Sheet1.GrayAreaBackColor = System.Drawing.SystemColors.Control

    End Sub

    ''' <summary>
    ''' Cancel tells the parent form the edit ended without a result and closes; this handler writes
    ''' nothing to gblACVind.
    ''' </summary>
    Private Sub cmdCANCEL_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCANCEL.Click
        GBLDebugTrace.ZZStart("frmKankiNo6:cmdCANCEL_Click")
        '（親フォームのEndChildForm(処理)を呼ぶ
        Call frmKInpRoom.EndChildForm(False)

        Me.Close()
    End Sub

    Private Sub cmdCOPY_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCOPY.Click
        ' cmdCOPY, cmdDELETE, cmdHood, cmdInsert and cmdPASTE each wrap one editing routine and
        ' send any run-time error to the trace log instead of raising it.
        On Error GoTo cmdCOPY_Click_Error

        GBLDebugTrace.ZZStart("frmKankiNo6:cmdCOPY_Click")

        Call CopyLine()

        Exit Sub

cmdCOPY_Click_Error:
        'エラー発生
        GBLDebugTrace.TraceBack()
    End Sub
    Private Sub cmdDELETE_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDelete.Click
        On Error GoTo cmdDELETE_Click_Error

        GBLDebugTrace.ZZStart("frmKankiNo6:cmdDELETE_Click")

        Call DelLine()
        Exit Sub

cmdDELETE_Click_Error:
        'エラー発生
        GBLDebugTrace.TraceBack()
        ' The delete error path also sets the form enabled again, so it stays usable after a
        ' failure.
        Me.Enabled = True
    End Sub
    Private Sub cmdHood_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHood.Click
        On Error GoTo cmdHood_Click_Error

        GBLDebugTrace.ZZStart("frmKankiNo6:cmdHood_Click")

        Call MakeHood()

        Exit Sub

cmdHood_Click_Error:
        'エラー発生
        GBLDebugTrace.TraceBack()
    End Sub
    Private Sub cmdInsert_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdInsert.Click
        On Error GoTo cmdInsert_Click_Error

        GBLDebugTrace.ZZStart("frmKankiNo6:cmdInsert_Click")

        Call InsertLine()
        Exit Sub

cmdInsert_Click_Error:
        'エラー発生
        GBLDebugTrace.TraceBack()
    End Sub
    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        On Error GoTo cmdOK_Click_Error

        GBLDebugTrace.ZZStart("frmKankiNo6:cmdOK_Click")

        ' DoEvents lets pending messages run before the decided volumes are read.
        System.Windows.Forms.Application.DoEvents()
        '決定風量がゼロなら画面処理を終了しない

        If ((wkRoomRec.VRM.SAKettei = 0 Or wkRoomRec.VRM.EXKettei = 0) And wkRoomRec.VRM.Syubetu = 1) Or
           (wkRoomRec.VRM.SAKettei = 0 And wkRoomRec.VRM.Syubetu = 2) Or
           (wkRoomRec.VRM.EXKettei = 0 And wkRoomRec.VRM.Syubetu = 3) Then
            ' Syubetu 1 requires both SAKettei and EXKettei to be non-zero, 2 requires SAKettei,
            ' and 3 requires EXKettei; other values pass. The form stays open so a volume can be
            ' entered.
            Call MsgBox("決定風量が【ゼロ】のため終了出来ません", MsgBoxStyle.Exclamation, "換気量計算")
            Exit Sub
        End If

        ' TURN6 is given wkRoomRec, Keh, MaxKiguRec and RoomRec_Renamed; RoomRec_Renamed is then
        ' cloned into GBL_EditVentRoom.
        Call TURN6(wkRoomRec, Keh, MaxKiguRec, RoomRec_Renamed)

        '（GBL_EditVentRoom へコピーする）
        '*** 09/04/21 MOD START
        gblACVind.GBL_EditVentRoom = RoomRec_Renamed.Clone()
        '*** 09/04/21 MOD END

        ' === 20060306追加 ===
        '//////////////////////////////////////////////////////////////////////////////////
        'GBL_CLREC と GBL_CLNUM を更新
        Dim i As Short
        ' The rs calculation records loaded in Activate_Renamed are copied back with their count
        ' before the parent's EndChildForm(True) runs.
        For i = 1 To rs
            gblACVind.GBL_CLREC(i) = KEISANREC2(i)
        Next

        gblACVind.GBL_CLNUM = rs

        '//////////////////////////////////////////////////////////////////////////////////
        '（親フォームのEndChildForm(処理)を呼ぶ
        Call frmKInpRoom.EndChildForm(True)

        Me.Close()
        Exit Sub

cmdOK_Click_Error:
        'エラー発生
        GBLDebugTrace.TraceBack()
    End Sub
    Private Sub cmdPASTE_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPASTE.Click
        On Error GoTo cmdPASTE_Click_Error

        GBLDebugTrace.ZZStart("frmKankiNo6:cmdPASTE_Click")

        Call PasteLine()

        Exit Sub

cmdPASTE_Click_Error:
        'エラー発生
        GBLDebugTrace.TraceBack()
    End Sub

    ''' <summary>
    ''' Has no body, so clicking Command1 does nothing.
    ''' </summary>
    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click


    End Sub


    ''' <summary>
    ''' Sets up the form before Activate_Renamed. It builds the control arrays and does the DPI
    ''' resize at most once, guarded by PVTDPIResize. It also empties the room records, disables the
    ''' buttons, prepares the grids and renders the unit labels.
    ''' </summary>
    Public Sub FormLoad()
        On Error GoTo LoadErr

        Dim i As Short

        Dim bmp() As System.Drawing.Graphics
        Dim FontSize As Short
        Dim Str1 As String
        Dim j As Object
        GBLDebugTrace.ZZStart("frmKankiNo6:Form_Load")

        '初期処理（コントロール配列の作成）
        Call mInitCtrlArray()

        'アスペクト比を維持しながら、DPIXとDPIYの内、小さい方を使用
        '引き伸ばしの状態を表すパラメータ。1より大きい場合拡大、1より小さい場合縮小
        If PVTDPIResize = False Then
            DPIUtil.AllResizeByDPI(Me, False)
            PVTDPIResize = True
        End If

        RoomRec_Renamed.Initialize()
        wkRoomRec.Initialize()

        '16/02/26 サーバ準拠解除のため暫定追加
        FrmActivateFlag = 0  'ショートカット操作のため
        ' FrmActivateFlag, just set to 0, lets Activate_Renamed run and makes spdTable_Change
        ' ignore edits until activation finishes.
        Call EnabledButton(False)

        Call InitSpdKigu()

        ReDim bmp(6)
        ' The unit text is drawn once into the PVT_bmp bitmaps, which picUNIT_Paint copies onto
        ' the picture boxes. Label 0 uses size 10 and labels 1 to 4 use size 11.
        For i = 0 To 4
            PVT_bmp(i) = New System.Drawing.Bitmap(picUNIT(i).Width, picUNIT(i).Height)
            bmp(i) = System.Drawing.Graphics.FromImage(PVT_bmp(i))
            FontSize = IIf(i = 0, 10, 11)
            Str1 = "m^3@/h"
            j = picUNIT(i)
            SmartPrint_.SmartPrint(Str1, j, bmp(i), New System.Drawing.Font("ＭＳ Ｐ明朝", FontSize), 5)
            picUNIT(i) = CType(j, System.Windows.Forms.PictureBox)
            picUNIT(i).BorderStyle = System.Windows.Forms.BorderStyle.None
            picUNIT(i).BringToFront()
            ' Only the Graphics is disposed; the bitmap stays in PVT_bmp for later repaints.
            bmp(i).Dispose()
            picUNIT(i).Invalidate()
        Next i

        ' Labels 5 and 6 get the bracketed form of the unit at size 10.
        For i = 5 To 6
            PVT_bmp(i) = New System.Drawing.Bitmap(picUNIT(i).Width, picUNIT(i).Height)
            bmp(i) = System.Drawing.Graphics.FromImage(PVT_bmp(i))
            Str1 = "[m^3@/h]"
            j = picUNIT(i)
            SmartPrint_.SmartPrint(Str1, j, bmp(i), New System.Drawing.Font("ＭＳ Ｐ明朝", 10), 5)
            picUNIT(i) = CType(j, System.Windows.Forms.PictureBox)
            picUNIT(i).BorderStyle = System.Windows.Forms.BorderStyle.None
            picUNIT(i).BringToFront()
            bmp(i).Dispose()
            picUNIT(i).Invalidate()
        Next i

        txtKaisuu.BringToFront()					'追加 9/17 1998

        '初期表示はすべて非表示にする
        Frame1.Visible = False

        KehBUFFFlag = False 'クリップボードの内容フラグ（貼付処理で使用）

        '初期化
        Call setSPDDefaultCursor(spdTable)
        Call setSPDDefaultCursor(vaSpread1)
        Call setSPDDefaultCursor(vaSpread2)
        Call setSPDInputMapTabKill() 'ADD

        Call spdSub.setSPDInputMapLRKey(spdTable)

        Call spdInitFor5_0J(Me, Me.Name)

        Exit Sub
LoadErr:
        GBLDebugTrace.TraceBack()
    End Sub
    Public Sub Activate_Renamed(ByRef KeisanNo As Short)
        ' After a successful run the flag is 1, so later activations return here without
        ' reloading; FormLoad sets it back to 0.
        If FrmActivateFlag <> 0 Then Exit Sub		 'ショートカット操作のため
        On Error GoTo DisplayErr

        GBLDebugTrace.ZZStart("frmKankiNo6:Activate")

        Me.Text = "換気量計算　［" + Trim(MidDelim(gblACVind.GBL_KankiKeisanMei(AceVSub.fncGetKanki(KeisanNo)), 1)) + "］"

        mintKeisanNo = KeisanNo

        '//////////////////////////////////////////
        '６番固定なので複数の設定を行なわない 09.06.08
        If mintKeisanNo = 6 Then
            '// 燃焼器具
            spdTable_Sheet1.Cells(0, 3, spdTable_Sheet1.RowCount - 1, 3).Locked = False
            ' Number 6 unlocks and shows button columns 3 and 6 and narrows columns 2 and 5 to 35
            ' times the DPI factor. Other numbers lock and hide them and widen those columns to
            ' 54.
            spdTable_Sheet1.SetColumnVisible(3, True)
            spdTable_Sheet1.Cells(0, 6, spdTable_Sheet1.RowCount - 1, 6).Locked = False
            spdTable_Sheet1.SetColumnVisible(6, True)
            '// 列の幅
            spdTable_Sheet1.ColumnHeader.Columns(2).Width = 35 * DPIUtil.GBL_DPIFactorX
            spdTable_Sheet1.ColumnHeader.Columns(5).Width = 35 * DPIUtil.GBL_DPIFactorX

        Else
            '// 燃焼器具
            spdTable_Sheet1.Cells(0, 3, spdTable_Sheet1.RowCount - 1, 3).Locked = True
            spdTable_Sheet1.SetColumnVisible(3, False)
            spdTable_Sheet1.Cells(0, 6, spdTable_Sheet1.RowCount - 1, 6).Locked = True
            spdTable_Sheet1.SetColumnVisible(6, False)
            '// 列の幅
            spdTable_Sheet1.ColumnHeader.Columns(2).Width = 54 * DPIUtil.GBL_DPIFactorX
            spdTable_Sheet1.ColumnHeader.Columns(5).Width = 54 * DPIUtil.GBL_DPIFactorX
        End If

        If mintKeisanNo = 6 Then


        Else
            ' Other numbers relabel two headers of vaSpread1; number 6 keeps the existing headers.
            vaSpread1_Sheet1.Cells(0, 3).Text = "電気容量" & vbCr & "Ｐ  [kW]"
            vaSpread1_Sheet1.Cells(0, 4).Text = "換気" & vbCr & "係数"
        End If

        '*** 09/04/14 ADD START
        KIKIMAX = 129
        '*** 09/04/14 ADD END

        '20160414 mod-->
        RoomRec_Renamed = gblACVind.GBL_EditVentRoom.Clone()
        '20160414<--

        ' === 20060306挿入 ===
        rs = gblACVind.GBL_CLNUM
        ' KIKIMAX, set just above, bounds every record shift in this file, so it is set before
        ' KEISAN6 runs. The calculation records are copied into KEISANREC2 for editing and copied
        ' back only on OK.
        Dim i As Short
        For i = 1 To rs
            KEISANREC2(i) = gblACVind.GBL_CLREC(i)
        Next

        '初期表示の設定

        AceVSub.SetRoomInf(Me, RoomRec_Renamed)
        ' EnabledV2 is driven by the room's Syubetu, the same field cmdOK_Click checks.
        AceVSub.EnabledV2(Me, RoomRec_Renamed.VRM.Syubetu)
        '換気量計算（初期表示）
        Call KEISAN6()
        '計算結果の表示
        Call EnabledButton(True)
        Call Resize_Renamed()
        System.Windows.Forms.Application.DoEvents()

        '初期表示はすべて表示にする
        Frame1.Visible = True

        ' MDIEnabled is restored on both the success path and the error path.
        frmACE.MDIEnabled = True

        spdTable.Focus()
        spdTable.EditMode = False
        ' Setting the flag last keeps spdTable_Change inactive during the whole initial fill.
        FrmActivateFlag = 1
        Exit Sub
DisplayErr:
        GBLDebugTrace.TraceBack()
        frmACE.MDIEnabled = True
    End Sub
    Private Sub frmKankiNo6_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Closing clears the lowest decimal digit of GBL_CHAINFLAG: 37 becomes 30, while the tens
        ' and above are kept.
        GBLDebugTrace.ZZStart("frmKankiNo6:Form_Unload")
        '連立チェックの終了（１０単位以下をゼロにする）
        gblAce.GBL_CHAINFLAG = Int(gblAce.GBL_CHAINFLAG / 10) * 10

    End Sub
    ''' <summary>
    ''' The IME is off for columns 4, 5, 7 and 8, on for column 0, and unchanged elsewhere. The same
    ''' rule is repeated in LeaveCell, EditModeOn, EditModeOff and PreviewKeyDown.
    ''' </summary>
    Private Sub spdTable_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles spdTable.GotFocus
        '文字種別の設定
        If spdTable_Sheet1.ActiveColumnIndex = 4 Or spdTable_Sheet1.ActiveColumnIndex = 5 Or spdTable_Sheet1.ActiveColumnIndex = 7 Or spdTable_Sheet1.ActiveColumnIndex = 8 Then
            spdTable.ImeMode = Windows.Forms.ImeMode.Off
        ElseIf spdTable_Sheet1.ActiveColumnIndex = 0 Then
            spdTable.ImeMode = Windows.Forms.ImeMode.On
        End If
        gSetSpdFocusLine(sender, 2, True)
    End Sub

    Private Sub spdTable_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles spdTable.LostFocus
        gSetSpdFocusLine(sender, 1, False)
    End Sub
    ''' <summary>
    ''' LeaveCell decides by NewColumn, the cell being entered, not the one being left.
    ''' </summary>
    Private Sub spdTable_LeaveCell(ByVal sender As System.Object, ByVal eventArgs As FarPoint.Win.Spread.LeaveCellEventArgs) Handles spdTable.LeaveCell
        Call spdSub.spd_LeaveCell(spdTable, eventArgs.Column, eventArgs.Row, eventArgs.NewColumn, eventArgs.NewRow)


        '文字種別の設定
        If eventArgs.NewColumn = 4 Or eventArgs.NewColumn = 5 Or eventArgs.NewColumn = 7 Or eventArgs.NewColumn = 8 Then
            spdTable.ImeMode = Windows.Forms.ImeMode.Off
        ElseIf eventArgs.NewColumn = 0 Then
            spdTable.ImeMode = Windows.Forms.ImeMode.On
        End If
    End Sub
    ''' <summary>
    ''' A right click on an unselected cell makes it active, so commands that follow act on that
    ''' cell. A click inside the selection keeps the selection.
    ''' </summary>
    Private Sub spdTable_CellClick(ByVal EventSender As System.Object, ByVal EventArgs As FarPoint.Win.Spread.CellClickEventArgs) Handles spdTable.CellClick
        If EventArgs.Button = Windows.Forms.MouseButtons.Right Then
            If Not (spdTable_Sheet1.IsSelected(EventArgs.Row, EventArgs.Column)) Then
                spdTable_Sheet1.SetActiveCell(EventArgs.Row, EventArgs.Column) '---2013/11/28 Excel連携 ADD
            End If
        End If
    End Sub


    Private Sub txtKaisuu_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtKaisuu.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        ' Enter runs the same validation and recalculation as leaving the box, without moving
        ' focus.
        If KeyCode = System.Windows.Forms.Keys.Enter Then
            Call txtKaisuu_Leave(txtKaisuu, New System.EventArgs())
        End If
    End Sub


    Private Sub txtKaisuu_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtKaisuu.Leave
        Dim rtn As Short
        On Error GoTo LostFocusERR

        GBLDebugTrace.ZZStart("frmKankiNo6:txtKaisuu_LostFocus")

        rtn = InputManSub.TextBoxNumInvalidRange(txtKaisuu)
        ' A result of -1 from the range check stops here, leaving Kaisu and the display unchanged.
        If rtn = -1 Then Exit Sub

        'NULL値が入っていたときのエラー処理
        Dim wkKaisu As Short
        wkKaisu = CShort(txtKaisuu.Text)

        wkRoomRec.VRM.Kaisu = wkKaisu

        ' Kaisu feeds the calculation, so the whole table is recomputed and redrawn.
        Call Calc_ALL()					'計算
        Call Disp_ALL()					'表示
        Exit Sub
LostFocusERR:
        GBLDebugTrace.TraceBack()
    End Sub

    Private Sub txtV_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs)
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(eventSender)
        ' Enter in either volume box runs its Leave logic, found by control index.
        If KeyCode = System.Windows.Forms.Keys.Enter Then
            Call txtV_Leave(txtV(Index), New System.EventArgs())
        End If
    End Sub

    Private Sub txtV_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim Index As Short = AppUtilForDotNet.GetCtrlIndex(eventSender)

        Dim ws As String
        Dim v As Integer
        Dim msgFlg As Short


        GBLDebugTrace.ZZStart("frmKankiNo6:txtV_LostFocus")

        'TextBox ⇒ メモリに入力規制して転送

        '初期化
        msgFlg = 0
        ' ws is written back to the box after ChgVal, whatever ChgVal has made of it.
        ws = txtV(Index).Text : v = ChgVal(ws) : txtV(Index).Text = ws
        '・入力が０以下ならば以下の項目から取り出しておく
        If v <= 0 Then
            ' A zero or negative entry falls back to the computed volume rounded by RoundExtention
            ' with 3: EXKeisan for box 0, SAKeisan for box 1.
            If Index = 0 Then
                v = RoundAce.RoundExtention(wkRoomRec.VRM.EXKeisan, 3)
            Else
                v = RoundAce.RoundExtention(wkRoomRec.VRM.SAKeisan, 3)
            End If
            msgFlg = 1		'０以下の時メッセージを出す
        End If

        '11/7 7桁チェック
        If v > 999999 Then v = 999999
        'メモリに転送

        Select Case Index
            ' Box 0 feeds EXKettei and box 1 feeds SAKettei, the fields cmdOK_Click tests for
            ' zero.
            Case 0
                wkRoomRec.VRM.EXKettei = v
            Case 1
                wkRoomRec.VRM.SAKettei = v
        End Select


        ' The stored value is shown again through strform with width 8 and no decimals. It comes
        ' after the fallback and the clamp at 999999, so an entry of 1234567 is shown as 999999.
        txtV(Index).Text = strform(v, 8, 0)

    End Sub

    Private Sub spdTable_Change(ByVal sender As System.Object, ByVal eventArgs As FarPoint.Win.Spread.ChangeEventArgs) Handles spdTable.Change
        '----------------------------------------------------------------------
        'スプレッドの値が変わった時に発生するイベントの処理
        '	・スプレッドの値をTypeのデータへ移動する
        '----------------------------------------------------------------------


        If FrmActivateFlag <> 1 Then Exit Sub		 'ショートカット操作のため
        ' Edits are ignored while FrmActivateFlag is not 1. Columns 0, 4 and 8 are first cut with
        ' MidB to 14, 6 and 6. EditTable then receives a 1-based column and row, so grid cell (row
        ' 0, column 4) becomes EditTable(5, 1).
        Dim lngMaxLen As Short
        GBLDebugTrace.ZZStart("frmKankiNo6:spdTable_Change")

        lngMaxLen = 0

        Select Case eventArgs.Column
            '名称
            Case 0
                lngMaxLen = 14

            '燃焼方式
            Case 4
                lngMaxLen = 6

            '排気種類
            Case 8
                lngMaxLen = 6
        End Select

        If lngMaxLen > 0 Then
            ' The cut text is written back to the cell, so the grid shows the shortened text.
            spdTable_Sheet1.Cells(eventArgs.Row, eventArgs.Column).Text = MidB(spdTable_Sheet1.Cells(eventArgs.Row, eventArgs.Column).Text, 1, lngMaxLen)
        End If

        Call EditTable(eventArgs.Column + 1, eventArgs.Row + 1)

    End Sub

    Private Sub spdTable_ButtonClicked(ByVal sender As System.Object, ByVal eventArgs As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles spdTable.ButtonClicked
        '----------------------------------------------------------------------
        'スプレッドのボタン（...）が押された時に発生するイベントの処理
        '	・1列目：器具名の選択（フード行はフードの設定）
        '	・3列目：燃料種類の選択
        '	・6列目：排気装置別定数の選択
        '	・選ばれた値をTypeのデータへ移動し、再計算・再表示する
        '----------------------------------------------------------------------
        Dim nowrec As Integer
        ' Each button column opens a modal dialog seeded with the record's current value and
        ' applies the result only when the dialog reports success. Other columns, and rows whose
        ' attribute does not match, do nothing.
        Dim LastCond As Boolean
        Dim wName As String
        Dim wKind As Short
        Dim wTei As Short

        On Error GoTo ERR_spdTable_ButtonClicked

        GBLDebugTrace.ZZStart("frmKankiNo6:spdTable_ButtonClicked")

        ' The grid row is 0-based and the record number 1-based.
        nowrec = eventArgs.Row + 1

        Select Case eventArgs.Column
            Case 1
                If Keh(nowrec).RecATR = 2 Then          'フードレコード
                    'フードの設定
                    Call InpHood(nowrec, FUE, SFSU, KIGU, LastCond)
                    ' A confirmed hood edit is followed by a full recalculation and redisplay.
                    If LastCond = True Then
                        Call Calc_ALL()                 '計算
                        Call Disp_ALL()                 '表示
                    End If
                ElseIf Keh(nowrec).RecATR <= 1 Then    '器具レコード
                    '器具名の選択（燃焼器具マスタ）
                    wName = Trim(Keh(nowrec).DAT1)
                    ' The selection form is loaded, hidden, filled from its master and seeded with
                    ' the current name before ShowDialog. After it closes, the chosen name and
                    ' status are read out.
                    With frmKSelNenKigu
                        .FormLoad()
                        .Hide()
                        .LoadMaster()
                        .SetArg(2, wName)
                        .ShowDialog()
                        .GetArg(wName, LastCond)
                        .frmKSelNenKigu_FormClosed()
                        .Close()
                    End With
                    If LastCond = True Then
                        ' The name is written into column 0 before EditTable(1, nowrec) is called
                        ' for that column.
                        spdTable_Sheet1.Cells(eventArgs.Row, 0).Text = wName
                        Call EditTable(1, nowrec)
                    End If
                End If
            Case 3
                ' Only an appliance row has a fuel to start the dialog from.
                If Keh(nowrec).RecATR = 1 Then
                    '燃料種類の選択
                    wKind = Keh(nowrec).DAT2
                    With frmKSelNenryou
                        .FormLoad()
                        .Hide()
                        .gblsExecActivated = False
                        .SetArg(wKind)
                        .ShowDialog()
                        .GetArg(wKind, LastCond)
                        .Close()
                    End With
                    ' EditTable(4) takes the new fuel from DAT2 and looks up its exhaust gas volume.
                    If LastCond = True Then
                        Keh(nowrec).DAT2 = wKind
                        Call EditTable(4, nowrec)
                    End If
                End If
            Case 6
                If Keh(nowrec).RecATR = 1 Then
                    '排気装置別定数の選択
                    wTei = Keh(nowrec).DAT6
                    With frmKSelEXTeisu
                        .FormLoad()
                        .Hide()
                        .SetArg(wTei)
                        .ShowDialog()
                        ' This dialog reports success through GetEndStatus rather than through
                        ' GetArg.
                        LastCond = .GetEndStatus()
                        .GetArg(wTei)
                        .Close()
                    End With
                    If LastCond = True Then
                        ' The constant is written into column 6 before EditTable(7, nowrec) is
                        ' called.
                        spdTable_Sheet1.Cells(eventArgs.Row, 6).Text = CStr(wTei)
                        Call EditTable(7, nowrec)
                    End If
                End If
        End Select

        Exit Sub

ERR_spdTable_ButtonClicked:
        GBLDebugTrace.TraceBack()
    End Sub

    Private Sub spdTable_EditModeOff(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles spdTable.EditModeOff
        Call spdSub.spd_CRPress(spdTable)

        '文字種別の設定
        If spdTable_Sheet1.ActiveColumnIndex = 4 Or spdTable_Sheet1.ActiveColumnIndex = 5 Or spdTable_Sheet1.ActiveColumnIndex = 7 Or spdTable_Sheet1.ActiveColumnIndex = 8 Then
            spdTable.ImeMode = Windows.Forms.ImeMode.Off
        ElseIf spdTable_Sheet1.ActiveColumnIndex = 0 Then
            spdTable.ImeMode = Windows.Forms.ImeMode.On
        End If
    End Sub

    Private Sub spdTable_EditModeOn(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles spdTable.EditModeOn
        '文字種別の設定
        If spdTable_Sheet1.ActiveColumnIndex = 4 Or spdTable_Sheet1.ActiveColumnIndex = 5 Or spdTable_Sheet1.ActiveColumnIndex = 7 Or spdTable_Sheet1.ActiveColumnIndex = 8 Then
            ' While editing, the IME setting goes to the editing control, which holds keyboard
            ' focus at that point.
            spdTable.EditingControl.ImeMode = Windows.Forms.ImeMode.Off
        ElseIf spdTable_Sheet1.ActiveColumnIndex = 0 Then
            spdTable.EditingControl.ImeMode = Windows.Forms.ImeMode.On
        End If
    End Sub

    Private Sub picUNIT_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        '----------------------------------------------------------------------
        'ピクチャーボックスが再描画されるときのイベント
        '----------------------------------------------------------------------

        Dim index As Short = AppUtilForDotNet.GetCtrlIndex(sender)

        ' Nothing is drawn until FormLoad has created the bitmap for that index.
        If Not PVT_bmp(index) Is Nothing Then
            e.Graphics.DrawImage(PVT_bmp(index), _
                                 0, _
                                 0, _
                                 PVT_bmp(index).Width, _
                                 PVT_bmp(index).Height)
        End If
    End Sub

    ''' <summary>
    ''' The popup menu items call the same routines as the insert, delete, copy, paste and hood
    ''' buttons.
    ''' </summary>
    Private Sub PopupKanki6_edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PopupKanki6_edit0.Click, PopupKanki6_edit1.Click, PopupKanki6_edit2.Click, PopupKanki6_edit3.Click, PopupKanki6_edit4.Click
        'メニュー処理
        If PopupKanki6_edit0 Is sender Then
            '「行挿入」
            Call InsertLine()
        ElseIf PopupKanki6_edit1 Is sender Then
            '「行削除」
            Call DelLine()
        ElseIf PopupKanki6_edit2 Is sender Then
            '「コピー」
            Call CopyLine()
        ElseIf PopupKanki6_edit3 Is sender Then
            '「貼り付け」
            Call PasteLine()
        ElseIf PopupKanki6_edit4 Is sender Then
            'フードセット
            Call MakeHood()
        End If

    End Sub

    '**********************
    'スプレッド内入力制御 *
    '**********************
    Private Sub setSPDInputMapTabKill()
        'mouse UpDownクリック対策
        Call setSPDInputMap(spdTable)

        Exit Sub
    End Sub

    Private Sub spdTable_PreviewKeyDown(ByVal sender As Object, ByVal eventArgs As System.Windows.Forms.PreviewKeyDownEventArgs) Handles spdTable.PreviewKeyDown
        '----------------------------------------------------------------------
        'キーダウンイベント（コントロールの標準動作の前に呼ばれる）
        'PreviewKeyDownを使用しないとtrueが返らない
        '----------------------------------------------------------------------
        On Error GoTo ERR_spdKRoom_PreviewKeyDown

        GBLDebugTrace.ZZEnt("spdKRoom_PreviewKeyDown")

        '標準のキーイベントが起こる前にend/crlfを制御

        Call spdSub.spd_PreviewKeyDown(CType(sender, FarPoint.Win.Spread.FpSpread), eventArgs)

        '文字種別の設定
        If spdTable_Sheet1.ActiveColumnIndex = 4 Or spdTable_Sheet1.ActiveColumnIndex = 5 Or spdTable_Sheet1.ActiveColumnIndex = 7 Or spdTable_Sheet1.ActiveColumnIndex = 8 Then
            spdTable.ImeMode = Windows.Forms.ImeMode.Off
        ElseIf spdTable_Sheet1.ActiveColumnIndex = 0 Then
            spdTable.ImeMode = Windows.Forms.ImeMode.On
            Call gSpdPreviewKeyDownForIME(sender, eventArgs)

        End If
        Exit Sub

ERR_spdKRoom_PreviewKeyDown:
        GBLDebugTrace.TraceBack()
    End Sub
    ''' <summary>
    ''' Focus on vaSpread2 turns the IME off, whatever the column.
    ''' </summary>
    Private Sub vaSpread2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles vaSpread2.GotFocus
        '文字種別の設定
        vaSpread2.ImeMode = Windows.Forms.ImeMode.Off
    End Sub
End Class
