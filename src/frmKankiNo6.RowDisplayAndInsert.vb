' Renders rows of the equipment spreadsheet from the 1-based Keh record array and edits that array
' in response to toolbar commands. Keh(n) is always shown on sheet row n-1, so every routine
' converts between the two with a +1 or -1 offset. DispNormal, DispEmpty and DispTotal build
' tab-separated text for setSPDClip and setSPDClipRowH and set cell types, colours and locks.
' InsertLine, MakeHood and PasteLine take their position from the active sheet row and change
' records through InsertKigu, MakeHoodRecData, InpHood or DeleteKigu, which report success through
' the shared ins flag or the buf argument. After a successful change they call AttachedHoodNo and
' Calc_ALL before Disp_Limited or Disp_ALL repaints the sheet.
Option Strict Off
Option Explicit On

Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType

Partial Friend Class frmKankiNo6
    Inherits System.Windows.Forms.Form

    '----------------------------------------------------------------
    '処理概要　：入力行の表示を行う
    '       引数（ SeqNum  グループ内の機器番号）
    '             （ ArrayRec　　　配列添字)
    '----------------------------------------------------------------
    Private Sub DispNormal(ByRef SeqNum As Short, ByRef ArrayRec As Integer)

        Dim strv As String
        Dim strSPD As String
        Dim strSPC As String
        Dim dblDat3 As Double
        Dim intDat3 As Integer
        Dim i As Short

        Dim wHoodNo As String
        ' An empty row-header text is what decides whether this row's cell types, colours and
        ' locks get initialised below; rows whose header already has text keep their current
        ' formatting and only receive new values.
        wHoodNo = Trim(spdTable_Sheet1.RowHeader.Cells(ArrayRec - 1, 0).Text)

        ' The sequence number goes into the row header, and a zero or negative value shows as "未"
        ' instead.
        If SeqNum > 0 Then
            strSPD = CStr(SeqNum) + vbTab
        Else
            strSPD = "未" + vbTab
        End If

        ' Finds the first of gRIGAS(1..16) whose gasID_kanki equals DAT2 and takes its trimmed na3
        ' text. If nothing matches, strSPC stays Nothing, and the & concatenation below treats it
        ' as an empty field.
        For i = 1 To 16
            If gRIGAS(i).gasID_kanki = Keh(ArrayRec).DAT2 Then
                strSPC = Trim(gRIGAS(i).na3)
                Exit For
            End If
        Next

        strv = ""

        ' The line is built as tab-separated fields in a fixed order (DAT1, an empty field, the
        ' gas text, another empty field, then DAT3) so that one setSPDClip call can spread it
        ' across the row. Adding or removing a vbTab shifts every later value into a different
        ' column.
        strv = strv + RTrim(Keh(ArrayRec).DAT1) + vbTab & vbTab & strSPC & vbTab & vbTab
        ' DAT2 = 99 means DAT3 is shown as a whole number 7 wide. Any other DAT2 treats DAT3 as
        ' hundredths, so a DAT3 of 1250 is shown as 12.50 in a field 9 wide.
        If Keh(ArrayRec).DAT2 = 99 Then
            intDat3 = Keh(ArrayRec).DAT3
            strv = strv & Strf_.strform(intDat3, 7, 0) + vbTab
        Else
            dblDat3 = CDbl(Keh(ArrayRec).DAT3 / 100)
            strv = strv & Strf_.strform(dblDat3, 9, 2) + vbTab
        End If
        ' A zero DAT6 leaves its field empty instead of showing 0. The Nothing check only guards
        ' the string and changes no value.
        If Keh(ArrayRec).DAT6 = 0 Then
            If strv Is Nothing Then strv = ""
        Else
            strv = strv + Strf_.strform(Keh(ArrayRec).DAT6, 2, 0)
        End If

        strv = strv & vbTab & vbTab & Strf_.strform(Keh(ArrayRec).DAT8, 5, 0) & vbTab & Strf_.strform(Keh(ArrayRec).DAT9, 5, 0) & vbTab
        ' DAT10 is appended only when DAT4 is zero. Otherwise the last field stays blank.
        If Keh(ArrayRec).DAT4 = 0 Then
            strv = strv + Strf_.strform(Keh(ArrayRec).DAT10, 6, 0)
        Else
            If strv Is Nothing Then strv = ""
        End If

        'Cell内にデータ代入
        If wHoodNo = "" Then
            ' Formatting for a newly used row: the editable cells are columns 0, 1, 3, 4 and 8,
            ' and columns 2, 5 and 7 are locked with the &H80FFFF background. The button cell
            ' types on columns 1 and 3 show "..." and are handled by the sheet's button-click
            ' handler.
            With spdTable_Sheet1
                '行見出し
                .Cells(ArrayRec - 1, 0).BackColor = System.Drawing.SystemColors.Window
                .Cells(ArrayRec - 1, 0).CellType = New EditBaseCellType
                .Cells(ArrayRec - 1, 0).HorizontalAlignment = CellHorizontalAlignment.Left
                .Cells(ArrayRec - 1, 0).Locked = False
                'フード名
                .Cells(ArrayRec - 1, 2).BackColor = System.Drawing.ColorTranslator.FromOle(&H80FFFF)
                .Cells(ArrayRec - 1, 2).Locked = True
                '給気量
                .Cells(ArrayRec - 1, 4).CellType = New EditBaseCellType
                .Cells(ArrayRec - 1, 4).HorizontalAlignment = CellHorizontalAlignment.Center
                .Cells(ArrayRec - 1, 4).BackColor = System.Drawing.SystemColors.Window
                .Cells(ArrayRec - 1, 4).Locked = False
                '単位
                .Cells(ArrayRec - 1, 5).BackColor = System.Drawing.ColorTranslator.FromOle(&H80FFFF)
                .Cells(ArrayRec - 1, 5).Locked = True
                '理論排ガス量
                .Cells(ArrayRec - 1, 7).HorizontalAlignment = CellHorizontalAlignment.Right
                .Cells(ArrayRec - 1, 7).BackColor = System.Drawing.ColorTranslator.FromOle(&H80FFFF)
                .Cells(ArrayRec - 1, 7).Locked = True
                'メモ
                .Cells(ArrayRec - 1, 8).ForeColor = System.Drawing.ColorTranslator.FromOle(&H0)
                .Cells(ArrayRec - 1, 8).BackColor = System.Drawing.SystemColors.Window
                .Cells(ArrayRec - 1, 8).CellType = New EditBaseCellType
                .Cells(ArrayRec - 1, 8).HorizontalAlignment = CellHorizontalAlignment.Right
                .Cells(ArrayRec - 1, 8).Locked = False
                'グループ配管
                Dim CateTb1 As New ButtonCellType
                CateTb1.TwoState = False
                CateTb1.Text = "..."
                CateTb1.TextAlign = FarPoint.Win.ButtonTextAlign.TextRightPictureLeft
                .Cells(ArrayRec - 1, 1).CellType = CateTb1
                .Cells(ArrayRec - 1, 1).Locked = False
                .Cells(ArrayRec - 1, 1).BackColor = System.Drawing.SystemColors.Window
                '配管ルート
                Dim CateTb2 As New ButtonCellType
                CateTb2.TwoState = False
                CateTb2.Text = "..."
                CateTb2.TextAlign = FarPoint.Win.ButtonTextAlign.TextRightPictureLeft
                .Cells(ArrayRec - 1, 3).CellType = CateTb2
                .Cells(ArrayRec - 1, 3).Locked = False
                .Cells(ArrayRec - 1, 3).BackColor = System.Drawing.SystemColors.Window
            End With
        End If

        ' Column 6 depends on the gas type. For DAT2 = &H10 it becomes a locked edit cell, and for
        ' any other type it becomes an unlocked "..." button.
        If Keh(ArrayRec).DAT2 = &H10 Then
            Dim CateTb5 As New EditBaseCellType
            ' The cell type and colours are replaced only when Equals reports that the current
            ' column-6 cell type differs from a fresh instance.
            If CateTb5.Equals(spdTable_Sheet1.Cells(ArrayRec - 1, 6).CellType) = False Then
                '理論排ガス量欄にテキストボックスを置く。
                spdTable_Sheet1.Cells(ArrayRec - 1, 6).CellType = CateTb5
                spdTable_Sheet1.Cells(ArrayRec - 1, 6).BackColor = System.Drawing.ColorTranslator.FromOle(&H80FFFF)
                ' The foreground is set to the same colour as the background, so any text in this
                ' cell does not show.
                spdTable_Sheet1.Cells(ArrayRec - 1, 6).ForeColor = System.Drawing.ColorTranslator.FromOle(&H80FFFF)
                spdTable_Sheet1.Cells(ArrayRec - 1, 6).Locked = True
            End If
        Else
            Dim CateTb6 As New ButtonCellType
            If CateTb6.Equals(spdTable_Sheet1.Cells(ArrayRec - 1, 6).CellType) = False Then
                'スプレッド（器具一覧表）の理論排ガス欄　空白ボタンを配置
                CateTb6.TwoState = False
                CateTb6.Text = "..."
                CateTb6.TextAlign = FarPoint.Win.ButtonTextAlign.TextRightPictureLeft
                spdTable_Sheet1.Cells(ArrayRec - 1, 6).CellType = CateTb6
                spdTable_Sheet1.Cells(ArrayRec - 1, 6).Locked = False
                spdTable_Sheet1.Cells(ArrayRec - 1, 6).BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(255, Byte))
                spdTable_Sheet1.Cells(ArrayRec - 1, 6).ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
            End If
        End If

        With spdTable_Sheet1
            ' The row header gets the sequence text, and the nine row cells get the field string
            ' built above.
            setSPDClipRowH(spdTable_Sheet1, ArrayRec - 1, 0, 1, 1, strSPD)
            setSPDClip(spdTable_Sheet1, ArrayRec - 1, 0, 1, 9, strv)
        End With

        'スプレッド行ヘッダー背景色　元に戻す
        spdTable_Sheet1.RowHeader.Cells(ArrayRec - 1, 0).BackColor = System.Drawing.SystemColors.Control

    End Sub

    '----------------------------------------------------------------
    '処理概要　：入力行の表示を行う（機器記号、計算回→空白）
    '       引数（ SeqNum  グループ内の機器番号）
    '             （ Row　　　行番号)
    '----------------------------------------------------------------
    Private Sub DispEmpty(ByRef SeqNum As Short, ByRef Row As Integer)

        Dim strSPD As String

        '行ヘッダーの取得
        Dim wHoodNo As String
        ' As in DispNormal, formatting is applied only while the row header has no text yet.
        wHoodNo = Trim(spdTable_Sheet1.RowHeader.Cells(Row - 1, 0).Text)

        '計算回の設定
        If SeqNum > 0 Then
            strSPD = CStr(SeqNum) + vbTab
        Else
            strSPD = "未" + vbTab
        End If

        '機器仕様物品欄に空白を表示
        With spdTable_Sheet1

            Dim strSPC As String

            'Cell内にデータ代入
            setSPDClipRowH(spdTable_Sheet1, Row - 1, 0, 1, 1, strSPD)
            ' Nine tabs with no values write empty text into every cell of the row. This is how
            ' the row is cleared while keeping its cell formatting.
            strSPC = vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab
            setSPDClip(spdTable_Sheet1, Row - 1, 0, 1, 9, strSPC)

            Dim CellType1 As TextCellType
            ' Under Option Strict Off, column 0's cell type is converted to TextCellType here. It
            ' is cloned below so that the row cell does not share the column's instance.
            CellType1 = spdTable_Sheet1.Columns(0).CellType

            If wHoodNo = "" Then
                '行見出し
                .Cells(Row - 1, 0).BackColor = System.Drawing.SystemColors.Window
                ' Apart from cloning column 0's type, the formatting matches DispNormal, and
                ' columns 1 and 3 also get their Window background before the buttons are set.
                .Cells(Row - 1, 0).CellType = CellType1.Clone()
                .Cells(Row - 1, 0).HorizontalAlignment = CellHorizontalAlignment.Left
                .Cells(Row - 1, 0).Locked = False
                'フード名
                spdTable_Sheet1.Cells(Row - 1, 2).BackColor = System.Drawing.ColorTranslator.FromOle(&H80FFFF)
                spdTable_Sheet1.Cells(Row - 1, 2).Locked = True
                'コンセント
                spdTable_Sheet1.Cells(Row - 1, 1).BackColor = System.Drawing.SystemColors.Window
                spdTable_Sheet1.Cells(Row - 1, 3).BackColor = System.Drawing.SystemColors.Window
                '給気量
                .Cells(Row - 1, 4).CellType = New EditBaseCellType
                .Cells(Row - 1, 4).HorizontalAlignment = CellHorizontalAlignment.Center
                .Cells(Row - 1, 4).BackColor = System.Drawing.SystemColors.Window
                .Cells(Row - 1, 4).Locked = False
                '単位
                .Cells(Row - 1, 5).BackColor = System.Drawing.ColorTranslator.FromOle(&H80FFFF)
                .Cells(Row - 1, 5).Locked = True
                '理論排ガス量
                .Cells(Row - 1, 7).BackColor = System.Drawing.ColorTranslator.FromOle(&H80FFFF)
                .Cells(Row - 1, 7).Locked = True
                'メモ
                .Cells(Row - 1, 8).BackColor = System.Drawing.SystemColors.Window
                .Cells(Row - 1, 8).ForeColor = System.Drawing.ColorTranslator.FromOle(&H0)
                .Cells(Row - 1, 8).CellType = New EditBaseCellType
                .Cells(Row - 1, 8).HorizontalAlignment = CellHorizontalAlignment.Right
                .Cells(Row - 1, 8).Locked = False
                'グループ配管
                Dim CateTb1 As New ButtonCellType
                CateTb1.TwoState = False
                CateTb1.Text = "..."
                CateTb1.TextAlign = FarPoint.Win.ButtonTextAlign.TextRightPictureLeft
                .Cells(Row - 1, 1).CellType = CateTb1
                .Cells(Row - 1, 1).Locked = False
                '配管ルート
                Dim CateTb2 As New ButtonCellType
                CateTb2.TwoState = False
                CateTb2.Text = "..."
                CateTb2.TextAlign = FarPoint.Win.ButtonTextAlign.TextRightPictureLeft
                .Cells(Row - 1, 3).CellType = CateTb2
                .Cells(Row - 1, 3).Locked = False
            End If
        End With

        '理論排ガス量
        Dim CateTb As New ButtonCellType
        ' An empty row always gets the "..." button in column 6, without DispNormal's gas-type
        ' check. The type is replaced only when Equals reports a difference.
        If CateTb.Equals(spdTable_Sheet1.Cells(Row - 1, 6).CellType) = False Then
            CateTb.TwoState = False
            CateTb.Text = "..."
            CateTb.TextAlign = FarPoint.Win.ButtonTextAlign.TextRightPictureLeft
            'セルに貼り付け
            spdTable_Sheet1.Cells(Row - 1, 6).CellType = CateTb
            spdTable_Sheet1.Cells(Row - 1, 6).Locked = False
            spdTable_Sheet1.Cells(Row - 1, 6).BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(255, Byte))
            spdTable_Sheet1.Cells(Row - 1, 6).ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
        End If

        'スプレッド行ヘッダー背景色　元に戻す
        spdTable_Sheet1.RowHeader.Cells(Row - 1, 0).BackColor = System.Drawing.SystemColors.Control

    End Sub

    '----------------------------------------------------------------
    '処理概要　：小計欄の表示を行う
    '       引数（ ArrayRec　　　配列添字)
    '----------------------------------------------------------------
    Private Sub DispTotal(ByRef ArrayRec As Integer)

        Dim strv As String

        '小計欄　入力
        strv = "小    計" + vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab
        ' The subtotal value comes from the following record, Keh(ArrayRec + 1).DAT11, and not
        ' from Keh(ArrayRec). It is placed after the label and eight tabs, 6 wide with no
        ' decimals.
        strv = strv + Strf_.strform(Keh(ArrayRec + 1).DAT11, 6, 0) + vbTab & vbTab

        ' Dim with As New on a list gives each variable its own TextCellType instance, so the two
        ' columns' settings stay independent.
        Dim CellType1, CellType2 As New TextCellType

        'Cell内にデータ代入
        With spdTable_Sheet1

            'UPGRADE_WARNING: オブジェクト .setSPDClipRowH の の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
            setSPDClipRowH(spdTable_Sheet1, ArrayRec - 1, 0, 1, 1, " ")
            'UPGRADE_WARNING: オブジェクト .setSPDClip の の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm' をクリックしてください。
            setSPDClip(spdTable_Sheet1, ArrayRec - 1, 0, 1, 9, strv)
            'スプレッド行ヘッダー背景色　元に戻す
            .RowHeader.Cells(ArrayRec - 1, 0).BackColor = System.Drawing.Color.FromArgb(CType(200, Byte), CType(255, Byte), CType(255, Byte))

            ' The whole subtotal row, including its header, is tinted RGB(200,255,255) to mark it
            ' apart from the equipment rows.
            .Cells(ArrayRec - 1, 0, ArrayRec - 1, 8).BackColor = System.Drawing.Color.FromArgb(CType(200, Byte), CType(255, Byte), CType(255, Byte))
            .Cells(ArrayRec - 1, 0).Locked = False
            .Cells(ArrayRec - 1, 8).ForeColor = System.Drawing.ColorTranslator.FromOle(&H0)
            ' Columns 0-6 and 7-8 are unlocked, but the Static text cell types set below keep them
            ' from being edited as text. Columns 0-6 are centred and 7-8 are right-aligned.
            .Cells(ArrayRec - 1, 0, ArrayRec - 1, 6).Locked = False
            .Cells(ArrayRec - 1, 7, ArrayRec - 1, 8).Locked = False

            'CellType1に属性設定
            CellType1.WordWrap = False
            CellType1.HotkeyPrefix = Drawing.Text.HotkeyPrefix.None
            CellType1.Static = True

            '文字列の書式設定(行　左：空白・小計)　(列　中央揃え：機器記号、計算回、機器仕様物品、燃料・・・人体発汗量)
            .Cells(ArrayRec - 1, 0, ArrayRec - 1, 6).CellType = CellType1
            .Cells(ArrayRec - 1, 0, ArrayRec - 1, 6).HorizontalAlignment = CellHorizontalAlignment.Center
            .Cells(ArrayRec - 1, 0, ArrayRec - 1, 6).VerticalAlignment = CellVerticalAlignment.Center

            'CellType2に属性設定
            CellType2.WordWrap = False
            CellType2.HotkeyPrefix = Drawing.Text.HotkeyPrefix.None
            CellType2.Static = True

            '文字列の書式設定(行　左：空白・小計)　(列　右揃え：換気、局所扇風機、局所換気用、放熱の割合)
            .Cells(ArrayRec - 1, 7, ArrayRec - 1, 8).CellType = CellType2
            .Cells(ArrayRec - 1, 7, ArrayRec - 1, 8).HorizontalAlignment = CellHorizontalAlignment.Right
            .Cells(ArrayRec - 1, 7, ArrayRec - 1, 8).VerticalAlignment = CellVerticalAlignment.Center

        End With

        '最終行の一つ上に言われると消す
        '消す(入力データと、lotusカレントデータは消す)
        If ArrayRec = 1 Or Keh(ArrayRec - 1).RecATR = typAcv.APPATR.HOOD_END Then

            ' The subtotal row is hidden when it is the first record, or when the record above it
            ' closes a hood (HOOD_END).
            spdTable_Sheet1.SetRowVisible(ArrayRec - 1, False)

        End If

    End Sub

#Region "プロシージャの説明"
    '----------------------------------------------------------------
    'メソッド      EnabledButton
    '------------------------------------------------------------------
    '処理概要      フォーカス切り等によるボタンの有効無効化
    '引数(入力)    Kind : ボタンの有効(True)/無効(False)指定
    '------------------------------------------------------------------
    'バージョン 　　更新日 　　VSS履歴 　　担当
    'identificationfixstatusday
    '1.0.0        05.05.XX 　　　　　　　　　　 
    '------------------------------------------------------------------
#End Region
    '
    Private Sub EnabledButton(ByRef kind As Boolean)

        ' False disables all six edit commands. True enables them again, except that paste and its
        ' popup item also depend on a copy buffer existing.
        If kind = False Then
            Me.cmdInsert.Enabled = False
            Me.cmdDelete.Enabled = False
            Me.cmdCOPY.Enabled = False
            Me.cmdPASTE.Enabled = False
            Me.cmdHood.Enabled = False
            Me.PopupKanki6_edit3.Enabled = False
        Else
            Me.cmdInsert.Enabled = True
            Me.cmdDelete.Enabled = True
            Me.cmdCOPY.Enabled = True
            ' KehBUFFFlag is set when a copy has filled KehBUFF. Without it there is nothing to
            ' paste, so paste stays disabled.
            If KehBUFFFlag = True Then
                Me.cmdPASTE.Enabled = True
                Me.PopupKanki6_edit3.Enabled = True
            Else
                Me.cmdPASTE.Enabled = False
                Me.PopupKanki6_edit3.Enabled = False
            End If
            Me.cmdHood.Enabled = True
        End If

    End Sub


    '冷暖房と換気『No.9　燃焼器具一覧表』の理論排ガス量計算に使用
    '******************************************************************************************
    'KankiCal_No6.vb
    '
    'ガス排気量の使用
    '
    '******************************************************************************************
    Private Function fncGetGasHaiGAS(ByRef iID As Short) As Single

        Dim i As Short

        ' Returns EXGas from the first of gRIGAS(1..16) whose gasID_kanki equals iID, or 0 when no
        ' entry matches.
        fncGetGasHaiGAS = 0
        For i = 1 To 16
            If gRIGAS(i).gasID_kanki = iID Then
                fncGetGasHaiGAS = gRIGAS(i).EXGas

                Exit For
            End If
        Next
    End Function

    '------------------------------------------------------
    '処理概要      ：挿入行登録処理
    '引数          ：None
    '復讐値        ：None
    '備考          ：
    '作成日        ：2004.12.06
    '
    '------------------------------------------------------
    Public Sub InsertLine()

        ' The form is disabled for the whole insert and re-enabled at the end, so no other command
        ' can run against the records in the middle of the change.
        Me.Enabled = False
        Dim PaintSheetRow As Integer
        Dim INSROW As Integer
        '挿入処理

        '起動行の指定
        INSROW = spdTable_Sheet1.ActiveRowIndex + 1
        ' ins is set to 1 before the call and read back afterwards: 1 means inserted, -1 means the
        ' 99-appliance limit was reached, and -2 means the 23-per-hood limit was reached.
        ins = 1
        InsertKigu(INSROW, ins, KIGU)

        ' Hood numbers must be reassigned and Calc_ALL rerun before display, because the insert
        ' shifts every record below INSROW.
        If ins = 1 Then
            'フードNo.の書き込み処理
            AttachedHoodNo()
            'フードファンの号数による有効電力の変動
            Calc_ALL()
            '表示処理
            Disp_Limited(INSROW)
            '変更行の色変更
            PaintSheetRow = INSROW
        ElseIf ins = -1 Then
            Call MsgBox("燃焼器具が99個を超えるため挿入出来ません。", MsgBoxStyle.Exclamation, "器具挿入")
        ElseIf ins = -2 Then
            Call MsgBox("１つのフード内の燃焼器具が23個を超えるため挿入出来ません。", MsgBoxStyle.Exclamation, "器具挿入")
        End If
        ' Re-enabled on every path, including both limit messages and any other ins value, which
        ' shows nothing.
        Me.Enabled = True

    End Sub

    '------------------------------------------------------
    '処理概要      ：フード作成処理
    '引数          ：None
    '復讐値        ：None
    '備考          ：ファンを含む３行のレコードを追加、挿入する
    '               kind パラメータについては前後関係を優先する
    '               ins パラメータについてはレコード数の限度を優先する
    '作成日        ：2004.12.06
    '------------------------------------------------------
    Public Sub MakeHood()

        Dim row As Integer
        Dim buf As Boolean

        Dim rowkeep As Integer
        '起動行の指定
        row = spdTable_Sheet1.ActiveRowIndex + 1

        'フードボタンが押せないようにする
        If Keh(row).RecATR = typAcv.APPATR.HOOD_END Then
            ' On a hood's closing record, no new hood is made. The call instead forwards a
            ' column-1 button click on sheet row row-1, which is the active row, to the sheet's
            ' handler.
            spdTable_ButtonClicked(spdTable, New FarPoint.Win.Spread.EditorNotifyEventArgs(New FarPoint.Win.Spread.SpreadView(spdTable), spdTable.EditingControl, row - 1, 1))

            Exit Sub
        ElseIf Keh(row).RecATR = typAcv.APPATR.HOOD_STR Then
            ' On a hood's opening record, the column-1 click is forwarded for sheet row row
            ' instead, one row below the active row.
            spdTable_ButtonClicked(spdTable, New FarPoint.Win.Spread.EditorNotifyEventArgs(New FarPoint.Win.Spread.SpreadView(spdTable), spdTable.EditingControl, row, 1))

                Exit Sub
        End If

        'フードのレコード登録処理
        'レコード作成時の号数を指定
        FUE = 1

        'レコード追加フラグ
        ins = 1
        ' FUE = 1 and ins = 1 are set first as the starting values for the new hood's records. buf
        ' comes back True only when the records were created.
        MakeHoodRecData(row, ins, SFSU, buf)

        If buf = True Then
            'フードNo.の書き込み処理
            AttachedHoodNo()
            '有効電力の計算処理
            Calc_ALL()
            '表示処理
            Disp_Limited(row)
            ' The equipment is added at the record after row. If InpHood fails, the record at row
            ' + 1 is removed again with DeleteKigu.
            rowkeep = row + 1
            '機器の追加
            InpHood(rowkeep, FUE, SFSU, KIGU, buf)

            If buf = True Then
                'フードNo.の書き込み処理
                AttachedHoodNo()

            Else
                '追加できなくなった場合
                '0フード削除（挿入した行を消す）
                Dim rowBUFF As Short
                rowBUFF = row + 1
                ' Then Calc_ALL, Disp_ALL and SpdResize run whether or not InpHood succeeded, so
                ' the sheet is repainted in full.
                DeleteKigu(rowBUFF, SFSU, KIGU, buf)

            End If
            '有効電力の再計算
            Calc_ALL()
            '再表示
            Call Disp_ALL()
            ' Runs only when the hood records were created. If MakeHoodRecData fails, this routine
            ' shows no message and redraws nothing.
            SpdResize()

        End If

    End Sub

    '----------------------------------------------------------------
    '処理概要      ：貼り付け処理
    '引数          ：None
    '復讐値        ：None
    '備考          ：
    '作成日        ：2006.04.18
    '
    '----------------------------------------------------------------
    Public Sub PasteLine()

        Dim row As Integer
        Dim i As Short
        Dim buf As Boolean

        'コピーされたバッファーがある
        If KehBUFFFlag = True Then
            '起動行
            row = spdTable_Sheet1.ActiveRowIndex + 1
            ' Pasting at a hood's closing record moves back one record, so the pasted records go
            ' before that record and stay inside the hood.
            If Keh(row).RecATR = typAcv.APPATR.HOOD_END Then
                row = row - 1
            End If

            '挿入、貼り付け処理
            For i = 1 To n_KehBUFF

                'バッファーのレコードがフードならば
                If KehBUFF(i).RecATR = typAcv.APPATR.HOOD_STR Then
                    'レコード作成時の号数を指定
                    FUE = 1

                    'レコード追加フラグ
                    ins = 1
                    ' A buffered hood start is recreated with MakeHoodRecData instead of being
                    ' inserted as a single record, because a hood needs its companion records. If
                    ' creation fails, the paste stops silently.
                    MakeHoodRecData(row, ins, SFSU, buf)

                    If buf = True Then
                        'レコード追加され
                        'まず現在のレコードにコピーしたものを書き込む
                        Keh(row) = KehBUFF(i)
                        '行数を一行下げる
                        row = row + 1
                        ' Moving i forward here uses up the buffer record that follows the hood
                        ' start. The Next statement then moves past it.
                        i = i + 1
                        ' The created record's DAT1 and DAT3 are written into the buffer entry
                        ' itself before it is copied. The new record keeps those two generated
                        ' values, and the buffer now carries them for any later paste.
                        KehBUFF(i).DAT1 = Keh(row).DAT1
                        KehBUFF(i).DAT3 = Keh(row).DAT3
                        'レコードを書き込む
                        Keh(row) = KehBUFF(i)

                    Else
                        '追加できなくなった場合
                        'ループを抜ける
                        Exit For

                    End If

                Else
                    'フード以外の処理
                    ins = 1
                    ' Any other record is inserted at row and then overwritten with the buffered
                    ' copy. Reaching either limit repaints the sheet, shows the matching message
                    ' and abandons the remaining buffer records.
                    InsertKigu(row, ins, KIGU)

                    If ins = 1 Then
                        'バッファーの通り挿入
                        Keh(row) = KehBUFF(i)

                    Else
                        '再表示をおこなう
                        Call Disp_ALL()
                        '追加できなくなった場合
                        If ins = -1 Then
                            Call MsgBox("燃焼器具が99個を超えるため挿入出来ません。", MsgBoxStyle.Exclamation, "器具挿入")
                        ElseIf ins = -2 Then
                            Call MsgBox("１つのフード内の燃焼器具が23個を超えるため挿入出来ません。", MsgBoxStyle.Exclamation, "器具挿入")
                        End If
                        'ループを抜ける
                        Exit For

                    End If

                End If

                '行数を一行下げる
                row = row + 1
                'Lotusカレントデータの計算等を行う
                AttachedHoodNo()
                ' Hood numbers and calculations are refreshed after every pasted record, because
                ' each insert shifts the records below it. A single Disp_ALL after the loop then
                ' repaints the sheet.
                Calc_ALL()

            Next i

            '行数表示
            Disp_ALL()

        End If

    End Sub

End Class
